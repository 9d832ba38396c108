' Rewrites one account's records in five tables, Name4Court, Debtors, Judgment, Payment1 and
' Payment2, by reading the current rows for the active online ID and inserting fresh rows built
' from what was read. Every read and write goes through shared form fields. The SQL text is put in
' m_strSQL and a line marker in m_strErrorLine before ReadData or WriteDataW runs. ReadData's rows
' are then taken from m_recSelectPrint or m_recSelectP, matching the value set in m_strWhichRead.
' Two small helpers turn a column's text into either a quoted SQL literal or a bare NULL. The
' Name4Court rewrite sits inside the Debtors branch, so it runs only when the creditor has a
' Debtors row.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Populate 4 Query"
    ''' <summary>
    ''' Runs five stages in a fixed order: Name4Court and Debtors, then Judgment, then Payment1,
    ''' then Payment2. Each stage reads first and writes only if the read returned rows, so a
    ''' missing table row skips that stage's writes without stopping the later stages. Every stage
    ''' overwrites the same shared fields (m_strSQL, m_strErrorLine, m_strWhichRead) before each
    ''' call, so a new statement added here must set them the same way.
    ''' </summary>
    Private Sub Populate4Query3()
        Dim strSQL As String
        Dim rowA As Long
        Dim rowS As Long
        Dim strAmount, strAwardDate, strInterestDate, strAPR, strCourtCost, strOJCFees, strJC_Fee, strMY_FEE As String
        Dim strCurrentPrincipal, strCurrentInterest, strCurrentRecoveryFees, strCurrentOJCFees, strCurrentCourtCosts, strCurrentBalance As String
        Dim strPerDiem, strInterestStartDate As String
        Dim strLastDate1, strLastDate2, strLastDate3, strLastDate4, strLastDate5 As String
        Dim strLastPayment1, strLastPayment2, strLastPayment3, strLastPayment4, strLastPayment5 As String
        Dim strLastRebate1, strLastRebate2, strLastRebate3, strLastRebate4, strLastRebate5 As String
        Dim strLastRecoveryFees1, strLastRecoveryFees2, strLastRecoveryFees3, strLastRecoveryFees4, strLastRecoveryFees5 As String
        Dim strLastCreditorFees1, strLastCreditorFees2, strLastCreditorFees3, strLastCreditorFees4, strLastCreditorFees5 As String
        Dim strLastCourtCosts1, strLastCourtCosts2, strLastCourtCosts3, strLastCourtCosts4, strLastCourtCosts5 As String
        Dim strLastInterestOwed, strLastPrincipalOwed, strLastCourtOwed As String
        Dim strSavedPayments, strSavedRebates, strSavedRecoveryFees, strSavedCreditorFees, strSavedCourtCosts, strSavedInterest As String
        Dim strOweTotal, strPaidTotal As String
        Dim strCreditorID, strClosedDate, strPurged, strSolicitation, strSatisfiedDate, strAccountStatus, strCollected, strCourtOrderedPayment As String
        Dim strPaymentDate, strPayment, strRebate, strAppInterest, strRecovery_Fees, strOJC_Fees, strCourt_Costs As String
        ' Starts as an empty string so the Name4Court delete and insert below still have a value
        ' to concatenate when no Name4Court row is found.
        Dim strRecordID As String = ""

        ' A row counts as live when NeedDelete is FALSE or NULL. The account number has its single
        ' quotes doubled (AB'1 becomes AB''1) so the literal stays closed. The creditor ID and
        ' online ID are inserted as they are.
        strSQL = "SELECT D_Name4Court, RecordID FROM Name4Court WHERE IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' StackFrame(True) captures the source line number of this statement, so m_strErrorLine
        ' names the query about to run. This is repeated before every read and write so the
        ' recorded line always matches the current statement. GetFileLineNumber returns 0 when no
        ' debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "Print" goes with reading the result from m_recSelectPrint just below. The Payment
        ' stages use "P" and read m_recSelectP instead.
        m_strWhichRead = "Print"
        ReadData()
        ' Cleared before the row check so an account with no Name4Court row leaves an empty name
        ' rather than one left over from an earlier call.
        m_strD_Name4Court = ""
        If m_recSelectPrint.Rows.Count > 0 Then
            m_strD_Name4Court = Trim(m_recSelectPrint.Rows(0).Item("D_Name4Court").ToString)
            strRecordID = Trim(m_recSelectPrint.Rows(0).Item("RecordID").ToString)
        End If
        ' Debtors is matched on creditor only, not on account number. Only the first returned row
        ' is copied, although the DELETE further down removes every row for the creditor.
        strSQL = "SELECT Debtors.* FROM Debtors WHERE IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Print"
        ReadData()
        If m_recSelectPrint.Rows.Count > 0 Then
            rowA = 0
            m_strD_MAILNAME = Trim(m_recSelectPrint.Rows(rowA).Item("D_MAILNAME").ToString)
            m_strD_ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("D_ADDRESS").ToString)
            m_strD_CITY = Trim(m_recSelectPrint.Rows(rowA).Item("D_CITY").ToString)
            m_strD_State = Trim(m_recSelectPrint.Rows(rowA).Item("D_State").ToString)
            m_strD_Zip = Trim(m_recSelectPrint.Rows(rowA).Item("D_Zip").ToString)
            ' Called after the five debtor fields are loaded and before the inserts read them, so
            ' whatever m_strD_* and m_strD_Name4Court hold when this returns is what gets written.
            CheckDebtors()
            ' The row is removed by RecordID and re-added just below with the same values plus a
            ' new stamp. If no Name4Court row was found, strRecordID and m_strD_Name4Court are
            ' still empty and the insert adds a row carrying those empty values.
            strSQL = "DELETE FROM Name4Court WHERE RecordID = '" & strRecordID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' The write connection is checked before every WriteDataW rather than once, and
            ' reopened through GetConnectionW when it is Closed or Broken.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            strSQL = "INSERT INTO Name4Court (IdNumber, D_Name4Court, RecordID, AccountNumber, RecordStamp, OnlineID)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & m_strCreditorID & "'"
            strSQL = strSQL & ", '" & m_strD_Name4Court & "'"
            strSQL = strSQL & ", '" & strRecordID & "'"
            strSQL = strSQL & ", '" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' RecordStamp is the current UTC time, turned into text by string concatenation in the
            ' current culture's default date-and-time format.
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            ' This delete has no NeedDelete filter, so it also removes flagged rows. After the
            ' insert below, the creditor has exactly one Debtors row.
            strSQL = "DELETE FROM Debtors WHERE IDNumber = '" & m_strCreditorID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            ' Only these six columns are written. Other columns read by SELECT Debtors.* are not
            ' carried into the new row.
            strSQL = "INSERT INTO Debtors ("
            strSQL = strSQL & "IDNumber, D_MAILNAME, D_ADDRESS, D_CITY, D_State, D_Zip,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & m_strCreditorID & "'"
            strSQL = strSQL & ", '" & m_strD_MAILNAME & "'"
            strSQL = strSQL & ", '" & m_strD_ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strD_CITY & "'"
            strSQL = strSQL & ", '" & m_strD_State & "'"
            strSQL = strSQL & ", '" & m_strD_Zip & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If
        ' Judgment is matched on account number and online ID only, with no NeedDelete filter, and
        ' only row 0 is used.
        strSQL = "SELECT Judgment.* FROM Judgment"
        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Print"
        ReadData()
        If m_recSelectPrint.Rows.Count > 0 Then
            rowA = 0
            ' strCreditorID comes from this Judgment row's own CreditorID column. It is written
            ' back to that column and is separate from m_strCreditorID, which keys the Debtors and
            ' Name4Court queries.
            strCreditorID = Trim(m_recSelectPrint.Rows(rowA).Item("CreditorID").ToString)
            m_strCaseNumber = Trim(m_recSelectPrint.Rows(rowA).Item("Casenumber").ToString)
            m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(rowA).Item("JC_Agreement_Name").ToString)
            m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(rowA).Item("JD_Agreement_Name").ToString)
            m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(rowA).Item("PNameLine1").ToString)
            m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(rowA).Item("PNameLine2").ToString)
            m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(rowA).Item("PNameLine3").ToString)
            m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Plain1Address").ToString)
            m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Plain2Address").ToString)
            m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Plain3Address").ToString)
            m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(rowA).Item("DNameLine1").ToString)
            m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(rowA).Item("DNameLine2").ToString)
            m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(rowA).Item("DNameLine3").ToString)
            m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Def1Address").ToString)
            m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Def2Address").ToString)
            m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(rowA).Item("Def3Address").ToString)
            m_strCOURT = Trim(m_recSelectPrint.Rows(rowA).Item("Court").ToString)
            m_strCourtAddress = Trim(m_recSelectPrint.Rows(rowA).Item("CourtAddress").ToString)
            m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(rowA).Item("County_Prefix").ToString)
            m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(rowA).Item("County_Postfix").ToString)
            m_strCOUNTY = Trim(m_recSelectPrint.Rows(rowA).Item("County").ToString)
            m_strSTATE = Trim(m_recSelectPrint.Rows(rowA).Item("State").ToString)
            ' Amounts, dates and flags stay local strings, so only the m_ fields above can be
            ' affected by CheckAccount before the insert.
            strAmount = Trim(m_recSelectPrint.Rows(rowA).Item("Amount").ToString)
            strAwardDate = Trim(m_recSelectPrint.Rows(rowA).Item("AwardDate").ToString)
            strInterestDate = Trim(m_recSelectPrint.Rows(rowA).Item("InterestDate").ToString)
            strAPR = Trim(m_recSelectPrint.Rows(rowA).Item("APR").ToString)
            strCourtCost = Trim(m_recSelectPrint.Rows(rowA).Item("CourtCost").ToString)
            strOJCFees = Trim(m_recSelectPrint.Rows(rowA).Item("OJCFees").ToString)
            strJC_Fee = Trim(m_recSelectPrint.Rows(rowA).Item("JC_Fee").ToString)
            strMY_FEE = Trim(m_recSelectPrint.Rows(rowA).Item("My_Fee").ToString)
            strClosedDate = Trim(m_recSelectPrint.Rows(rowA).Item("ClosedDate").ToString)
            strSatisfiedDate = Trim(m_recSelectPrint.Rows(rowA).Item("SatisfiedDate").ToString)
            m_strReasonForClose = Trim(m_recSelectPrint.Rows(rowA).Item("ReasonForClose").ToString)
            strPurged = Trim(m_recSelectPrint.Rows(rowA).Item("Purged").ToString)
            strSolicitation = Trim(m_recSelectPrint.Rows(rowA).Item("Solicitation").ToString)
            strAccountStatus = Trim(m_recSelectPrint.Rows(rowA).Item("AccountStatus").ToString)
            strCollected = Trim(m_recSelectPrint.Rows(rowA).Item("Collected").ToString)
            strCourtOrderedPayment = Trim(m_recSelectPrint.Rows(rowA).Item("CourtOrderedPayment").ToString)
            ' Runs after the m_ Judgment fields are loaded and before the INSERT reads them, so
            ' their values on return are the ones stored.
            CheckAccount()
            ' Every Judgment row for the account is deleted, and exactly one is inserted in its
            ' place.
            strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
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
            strSQL = strSQL & " Collected, CourtOrderedPayment, OnlineID"
            strSQL = strSQL & ") VALUES ("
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
            strSQL = strSQL & ", '" & m_strCOURT & "'"
            ' The upper-case companion columns are rebuilt from the mixed-case values at write
            ' time instead of copied from the old row, so the pairs always agree. For example,
            ' district court becomes DISTRICT COURT.
            strSQL = strSQL & ", '" & UCase(m_strCOURT) & "'"
            ' In this INSERT only the court address and the account number have their quotes
            ' doubled.
            strSQL = strSQL & ", '" & Replace(m_strCourtAddress, "'", "''") & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY_PREFIX & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY_POSTFIX & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY & "'"
            strSQL = strSQL & ", '" & UCase(m_strCOUNTY) & "'"
            strSQL = strSQL & ", '" & m_strSTATE & "'"
            strSQL = strSQL & ", '" & UCase(m_strSTATE) & "'"
            ' Money columns go through SqlCurrencyOrNull, so an empty value is stored as NULL and
            ' any other value as currency-formatted text.
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strAmount)
            ' Award date, interest date, APR and the two fee columns are quoted as read. An empty
            ' one is written as '' rather than NULL.
            strSQL = strSQL & ", '" & strAwardDate & "'"
            strSQL = strSQL & ", '" & strInterestDate & "'"
            strSQL = strSQL & ", '" & strAPR & "'"
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCourtCost)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strOJCFees)
            strSQL = strSQL & ", '" & strJC_Fee & "'"
            strSQL = strSQL & ", '" & strMY_FEE & "'"
            strSQL = strSQL & ", '" & strCreditorID & "'"
            ' ClosedDate and SatisfiedDate become an unquoted Null when empty; otherwise the text
            ' is written back as read, without re-parsing.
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
            ' A Boolean column read through ToString gives "True" or "False", and a database NULL
            ' gives "". Anything other than TRUE, ignoring case, including NULL, is written as
            ' False.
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
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCollected)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCourtOrderedPayment)
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If
        ' Payment1 holds one row per account. It is read with "P", so the result is taken from
        ' m_recSelectP, and only row 0 is used.
        strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "P"
        ReadData()
        If m_recSelectP.Rows.Count > 0 Then
            rowS = 0
            strCurrentPrincipal = Trim(m_recSelectP.Rows(rowS).Item("CurrentPrincipal").ToString)
            strCurrentInterest = Trim(m_recSelectP.Rows(rowS).Item("CurrentInterest").ToString)
            strCurrentRecoveryFees = Trim(m_recSelectP.Rows(rowS).Item("CurrentRecoveryFees").ToString)
            strCurrentOJCFees = Trim(m_recSelectP.Rows(rowS).Item("CurrentOJCFees").ToString)
            strCurrentCourtCosts = Trim(m_recSelectP.Rows(rowS).Item("CurrentCourtCosts").ToString)
            strCurrentBalance = Trim(m_recSelectP.Rows(rowS).Item("CurrentBalance").ToString)
            strPerDiem = Trim(m_recSelectP.Rows(rowS).Item("PerDiem").ToString)
            strInterestStartDate = Trim(m_recSelectP.Rows(rowS).Item("InterestStartDate").ToString)
            strLastDate1 = Trim(m_recSelectP.Rows(rowS).Item("LastDate1").ToString)
            strLastDate2 = Trim(m_recSelectP.Rows(rowS).Item("LastDate2").ToString)
            strLastDate3 = Trim(m_recSelectP.Rows(rowS).Item("LastDate3").ToString)
            strLastDate4 = Trim(m_recSelectP.Rows(rowS).Item("LastDate4").ToString)
            strLastDate5 = Trim(m_recSelectP.Rows(rowS).Item("LastDate5").ToString)
            strLastPayment1 = Trim(m_recSelectP.Rows(rowS).Item("LastPayment1").ToString)
            strLastPayment2 = Trim(m_recSelectP.Rows(rowS).Item("LastPayment2").ToString)
            strLastPayment3 = Trim(m_recSelectP.Rows(rowS).Item("LastPayment3").ToString)
            strLastPayment4 = Trim(m_recSelectP.Rows(rowS).Item("LastPayment4").ToString)
            strLastPayment5 = Trim(m_recSelectP.Rows(rowS).Item("LastPayment5").ToString)
            strLastRebate1 = Trim(m_recSelectP.Rows(rowS).Item("LastRebate1").ToString)
            strLastRebate2 = Trim(m_recSelectP.Rows(rowS).Item("LastRebate2").ToString)
            strLastRebate3 = Trim(m_recSelectP.Rows(rowS).Item("LastRebate3").ToString)
            strLastRebate4 = Trim(m_recSelectP.Rows(rowS).Item("LastRebate4").ToString)
            strLastRebate5 = Trim(m_recSelectP.Rows(rowS).Item("LastRebate5").ToString)
            strLastRecoveryFees1 = Trim(m_recSelectP.Rows(rowS).Item("LastRecoveryFees1").ToString)
            strLastRecoveryFees2 = Trim(m_recSelectP.Rows(rowS).Item("LastRecoveryFees2").ToString)
            strLastRecoveryFees3 = Trim(m_recSelectP.Rows(rowS).Item("LastRecoveryFees3").ToString)
            strLastRecoveryFees4 = Trim(m_recSelectP.Rows(rowS).Item("LastRecoveryFees4").ToString)
            strLastRecoveryFees5 = Trim(m_recSelectP.Rows(rowS).Item("LastRecoveryFees5").ToString)
            strLastCreditorFees1 = Trim(m_recSelectP.Rows(rowS).Item("LastCreditorFees1").ToString)
            strLastCreditorFees2 = Trim(m_recSelectP.Rows(rowS).Item("LastCreditorFees2").ToString)
            strLastCreditorFees3 = Trim(m_recSelectP.Rows(rowS).Item("LastCreditorFees3").ToString)
            strLastCreditorFees4 = Trim(m_recSelectP.Rows(rowS).Item("LastCreditorFees4").ToString)
            strLastCreditorFees5 = Trim(m_recSelectP.Rows(rowS).Item("LastCreditorFees5").ToString)
            strLastCourtCosts1 = Trim(m_recSelectP.Rows(rowS).Item("LastCourtCosts1").ToString)
            strLastCourtCosts2 = Trim(m_recSelectP.Rows(rowS).Item("LastCourtCosts2").ToString)
            strLastCourtCosts3 = Trim(m_recSelectP.Rows(rowS).Item("LastCourtCosts3").ToString)
            strLastCourtCosts4 = Trim(m_recSelectP.Rows(rowS).Item("LastCourtCosts4").ToString)
            strLastCourtCosts5 = Trim(m_recSelectP.Rows(rowS).Item("LastCourtCosts5").ToString)
            strLastInterestOwed = Trim(m_recSelectP.Rows(rowS).Item("LastInterestOwed").ToString)
            strLastPrincipalOwed = Trim(m_recSelectP.Rows(rowS).Item("LastPrincipalOwed").ToString)
            strLastCourtOwed = Trim(m_recSelectP.Rows(rowS).Item("LastCourtOwed").ToString)
            strSavedPayments = Trim(m_recSelectP.Rows(rowS).Item("SavedPayments").ToString)
            strSavedRebates = Trim(m_recSelectP.Rows(rowS).Item("SavedRebates").ToString)
            strSavedRecoveryFees = Trim(m_recSelectP.Rows(rowS).Item("SavedRecoveryFees").ToString)
            strSavedCreditorFees = Trim(m_recSelectP.Rows(rowS).Item("SavedCreditorFees").ToString)
            strSavedCourtCosts = Trim(m_recSelectP.Rows(rowS).Item("SavedCourtCosts").ToString)
            strSavedInterest = Trim(m_recSelectP.Rows(rowS).Item("SavedInterest").ToString)
            strOweTotal = Trim(m_recSelectP.Rows(rowS).Item("OweTotal").ToString)
            strPaidTotal = Trim(m_recSelectP.Rows(rowS).Item("PaidTotal").ToString)
            ' The delete runs before the INSERT text is built. If any CDec or CDate below throws,
            ' the old row is already gone and no replacement is written.
            strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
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
            strSQL = strSQL & " OnlineID, GrossInterest,"
            strSQL = strSQL & " InterestPaid2Date, PrincipalPaid2Date, TotalPayments,"
            strSQL = strSQL & " CostsFeesExpenses, AdjCostsFeesExpenses,"
            strSQL = strSQL & " CostsExpenses, AdjCostsExpenses,"
            strSQL = strSQL & " OwedCostsFeesExpenses, AdjOwedCostsFeesExpenses,"
            strSQL = strSQL & " OwedCostsExpenses, AdjOwedCostsExpenses,"
            strSQL = strSQL & " PaidCostsFeesExpenses, AdjPaidCostsFeesExpenses,"
            strSQL = strSQL & " PaidCostsExpenses, AdjPaidCostsExpenses"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' Current amounts are stored as currency text. PerDiem and InterestStartDate are
            ' quoted exactly as read.
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentPrincipal)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentInterest)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentRecoveryFees)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentOJCFees)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentCourtCosts)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strCurrentBalance)
            strSQL = strSQL & ", '" & strPerDiem & "'"
            strSQL = strSQL & ", '" & strInterestStartDate & "'"
            ' Each LastDate slot is re-parsed with CDate and written back in the current culture's
            ' default format. An empty slot becomes NULL, and text CDate cannot parse throws.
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
            ' The five history slots for payments, rebates, recovery fees, creditor fees and court
            ' costs are stored as plain decimal text, not currency.
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastPayment1)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastPayment2)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastPayment3)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastPayment4)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastPayment5)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRebate1)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRebate2)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRebate3)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRebate4)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRebate5)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRecoveryFees1)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRecoveryFees2)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRecoveryFees3)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRecoveryFees4)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastRecoveryFees5)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCreditorFees1)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCreditorFees2)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCreditorFees3)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCreditorFees4)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCreditorFees5)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCourtCosts1)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCourtCosts2)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCourtCosts3)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCourtCosts4)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strLastCourtCosts5)
            ' The three Last*Owed balances and the two totals use currency formatting, unlike the
            ' Saved* amounts around them, which use plain decimals.
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strLastInterestOwed)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strLastPrincipalOwed)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strLastCourtOwed)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedPayments)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedRebates)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedRecoveryFees)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedCreditorFees)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedCourtCosts)
            strSQL = strSQL & ", " & SqlDecimalOrNull(strSavedInterest)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strOweTotal)
            strSQL = strSQL & ", " & SqlCurrencyOrNull(strPaidTotal)
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' The sixteen columns from GrossInterest onward are taken from the form's labels
            ' rather than the old row, in the same order as the column list. The labels must
            ' already show this account's figures as numeric text; an empty or non-numeric label
            ' makes CDec throw.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalInterest.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblInterestPaid2Date.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPrincipalPaid2Date.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalPayments.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblCostsExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjCostsExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblOwedCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjOwedCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblOwedCostsExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjOwedCostsExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPaidCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjPaidCostsFeesExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPaidCostsExpenses.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjPaidCostsExpenses.Text)) & "'"
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If
        ' Payment2 can hold several rows per account. Only rows whose NeedDelete is FALSE or NULL
        ' are read.
        strSQL = "SELECT Payment2.* FROM Payment2 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "P"
        ReadData()
        If m_recSelectP.Rows.Count > 0 Then
            ' Every returned row is inserted again. No DELETE runs for Payment2 first, so the
            ' inserted copies are added alongside the rows just read. Each iteration reassigns all
            ' seven values from the current row, so nothing carries over between rows.
            For rowS = 0 To m_recSelectP.Rows.Count - 1
                strPaymentDate = Trim(m_recSelectP.Rows(rowS).Item("PaymentDate").ToString)
                strPayment = Trim(m_recSelectP.Rows(rowS).Item("Payment").ToString)
                strRebate = Trim(m_recSelectP.Rows(rowS).Item("Rebate").ToString)
                strAppInterest = Trim(m_recSelectP.Rows(rowS).Item("AppInterest").ToString)
                strRecovery_Fees = Trim(m_recSelectP.Rows(rowS).Item("Recovery_Fees").ToString)
                strOJC_Fees = Trim(m_recSelectP.Rows(rowS).Item("OJC_Fees").ToString)
                strCourt_Costs = Trim(m_recSelectP.Rows(rowS).Item("Court_Costs").ToString)
                strSQL = "INSERT INTO Payment2 ("
                strSQL = strSQL & "AccountNumber, PaymentDate, Payment, Rebate,"
                strSQL = strSQL & " AppInterest, Recovery_Fees, OJC_Fees, Court_Costs,"
                strSQL = strSQL & " OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(m_strAccountNumber, "'", "''") & "'"
                ' Each column is handled inline, following the SqlDecimalOrNull pattern. Empty
                ' text becomes NULL, a date is re-parsed with CDate, and an amount is converted
                ' with CDec and quoted.
                If strPaymentDate > "" Then
                    strSQL = strSQL & ", '" & CDate(strPaymentDate) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strPayment > "" Then
                    strSQL = strSQL & ", '" & CDec(strPayment) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strRebate > "" Then
                    strSQL = strSQL & ", '" & CDec(strRebate) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strAppInterest > "" Then
                    strSQL = strSQL & ", '" & CDec(strAppInterest) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strRecovery_Fees > "" Then
                    strSQL = strSQL & ", '" & CDec(strRecovery_Fees) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strOJC_Fees > "" Then
                    strSQL = strSQL & ", '" & CDec(strOJC_Fees) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strCourt_Costs > "" Then
                    strSQL = strSQL & ", '" & CDec(strCourt_Costs) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                ' Checked inside the loop, so the connection is reopened before any row's write if
                ' it has closed or broken.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns a quoted currency literal for any non-empty text and a bare NULL otherwise, so the
    ''' column receives a real null. For example, "1234.5" becomes '$1,234.50' under a US English
    ''' culture. Callers pass Trim results, so whitespace-only text also yields NULL. Non-numeric
    ''' text makes CDec throw.
    ''' </summary>
    Private Function SqlCurrencyOrNull(ByVal strValue As String) As String
        If strValue > "" Then Return "'" & FormatCurrency(CDec(strValue)) & "'"
        Return "NULL"
    End Function

    ''' <summary>
    ''' Same empty-to-NULL rule, but the value is written as plain decimal text with no currency
    ''' symbol or grouping. CDec keeps the scale of the input, so "12.50" becomes '12.50', using the
    ''' current culture's decimal separator.
    ''' </summary>
    Private Function SqlDecimalOrNull(ByVal strValue As String) As String
        If strValue > "" Then Return "'" & CDec(strValue) & "'"
        Return "NULL"
    End Function
#End Region

End Class
