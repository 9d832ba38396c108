' Writes one creditor's data back through the write connection: the Creditors rows matching
' m_strCreditorID, every Judgment row of that creditor together with each account's Payment1 rows,
' and then the Payment2 rows of the open account. Each table is read by ReadData into the shared
' DataTable chosen by m_strWhichRead. The trimmed text of each row is copied into locals or form
' members and written back by WriteDataW, as a DELETE followed by an INSERT; Payment2 gets only
' INSERTs. Every statement is concatenated text with single quotes doubled and carries the
' OnlineID for p_shoDataBase. Payment1Total fills the sixteen Payment1 totals columns.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in a fixed order: creditor first, then each judgment with its payments, then Payment2.
    ''' It needs m_strCreditorID, m_strAccountNumber and the totals labels to be set beforehand,
    ''' because the SQL filters and Payment1Total read them. Each write is preceded by a check of
    ''' m_ConnectionW and an update of m_strErrorLine and m_strSQL.
    ''' </summary>
    Private Sub Populate4Query4()
        Dim strSQL As String
        ' lngCount1 is reused by the Creditors loop and then the Judgment loop, and lngCount2 by
        ' the Payment1 loop and then the Payment2 loop. Each For resets its counter, so reusing
        ' them is only sound while the loops stay sequential and never nest on the same counter.
        Dim lngCount1, lngCount2 As Long
        Dim strIDNumber, strAccountNumber As String
        ' Despite the prefix, these recLength variables hold the trimmed text of a column, not a
        ' length. Several of them are later passed through CDec or CDate.
        Dim recLengthA, recLengthAD, recLengthId, recLengthAPR, recLengthC, recLengthAFees, recLengthSFees, recLengthMYF As String
        Dim recLengthCID, recLengthCD, recLengthSD As String
        Dim strPurged, strSolicitation, strAccountStatus As String
        Dim strPercentPrincipal, strPercentCreditorFees, strPercentCourtCosts As String
        Dim recLengthCP, recLengthCI, recLengthCAF, recLengthCAFees, recLengthCC, recLengthCB, recLengthPD, recLengthIE As String
        Dim recLengthLD, recLengthLD2, recLengthLD3, recLengthLD4, recLengthLD5 As String
        Dim recLengthLP, recLengthLP2, recLengthLP3, recLengthLP4, recLengthLP5 As String
        Dim recLengthLR, recLengthLR2, recLengthLR3, recLengthLR4, recLengthLR5 As String
        Dim recLengthLaFees1, recLengthLaFees2, recLengthLaFees3, recLengthLaFees4, recLengthLaFees5 As String
        Dim recLengthLcFees1, recLengthLcFees2, recLengthLcFees3, recLengthLcFees4, recLengthLcFees5 As String
        Dim recLengthLc1, recLengthLc2, recLengthLc3, recLengthLc4, recLengthLc5 As String
        Dim recLengthLI, recLengthLPO, recLengthLO As String
        Dim recLengthSaPa, recLengthSaRe, recLengthSaRF, recLengthSaC, recLengthSaCC, recLengthSaI, recLengthSaTt2, recLengthSaPt2 As String
        Dim strPaymentDate, strPayment, strRebate, strAppInterest, strRecoveryFees, strOJCFees, strCourtCosts As String

        'Add OnlineID To SQL String Where Clauses
        strSQL = "SELECT Creditors.* FROM Creditors WHERE IDNumber = '" & Replace(m_strCreditorID, "'", "''") & "'"
        ' Rows whose NeedDelete is True are skipped, and a NULL NeedDelete counts the same as
        ' False. Without the IS NULL branch, rows that never had the flag set would not be
        ' selected.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' p_strOnlineID is indexed by p_shoDataBase. Every SELECT, DELETE and INSERT in this file
        ' includes this OnlineID, so one identifier's data is never read or replaced under
        ' another. Doubling quotes keeps a value such as it's valid inside the literal, as it''s.
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        ' StackFrame(True) describes the frame that builds it, so m_strErrorLine receives the
        ' source line number of this statement, set just before m_strSQL is run. Without debugging
        ' symbols GetFileLineNumber returns 0, which gives "0". The same step precedes every
        ' ReadData and WriteDataW call below.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        ' With "Print" the result is read from m_recSelectPrint below. The Payment1 read later
        ' uses "P" and m_recSelectP, so the Judgment loop keeps walking the rows of
        ' m_recSelectPrint.
        m_strWhichRead = "Print"
        ReadData()
        ' When nothing matches, nothing is deleted or inserted for Creditors and the method goes
        ' on to the judgments.
        If m_recSelectPrint.Rows.Count > 0 Then
            For lngCount1 = 0 To m_recSelectPrint.Rows.Count - 1
                ' ToString turns a DBNull field into "" and Trim strips surrounding spaces, so a
                ' missing value arrives as an empty string rather than Nothing. Every field read
                ' in this file follows this pattern.
                strIDNumber = Trim(m_recSelectPrint.Rows(lngCount1)("IDNumber").ToString)
                ' These values go into form-level members rather than locals, so CheckCreditor,
                ' called next, sees the row just read. The INSERT below then takes whatever the
                ' members hold after that call.
                m_strC_CreditorsIDName = Trim(m_recSelectPrint.Rows(lngCount1)("C_CreditorsIDName").ToString)
                m_strC_PrimaryLastName = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryLastName").ToString)
                m_strC_PrimaryFirstName = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryFirstName").ToString)
                m_strC_PrimaryMailname = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryMailname").ToString)
                m_strC_PrimaryMailname2 = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryMailname2").ToString)
                m_strC_PrimaryEmail = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryEmail").ToString)
                m_strC_PrimaryPhone1 = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryPhone1").ToString)
                m_strC_PrimaryPhone2 = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryPhone2").ToString)
                m_strC_PrimaryAddress1 = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryAddress1").ToString)
                m_strC_PrimaryAddress2 = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryAddress2").ToString)
                m_strC_PrimaryCity = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryCity").ToString)
                m_strC_PrimaryState = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryState").ToString)
                m_strC_PrimaryZip = Trim(m_recSelectPrint.Rows(lngCount1)("C_PrimaryZip").ToString)
                ' CheckCreditor runs between reading the row and writing it back. Moving it after
                ' the DELETE or INSERT would change which member values are written.
                Call CheckCreditor()
                ' The row is replaced rather than updated: the DELETE removes the rows with this
                ' IDNumber and OnlineID, and the INSERT that follows recreates one. If the INSERT
                ' fails after the DELETE has run, the creditor row is gone from the write side.
                strSQL = "DELETE FROM Creditors WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                ' The write connection is reopened only when it is Closed or Broken, so repeated
                ' writes in these loops reuse an open connection. Every WriteDataW call in this
                ' file is preceded by the same check.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                WriteDataW()
                ' Fifteen columns and fifteen values are matched by position. Adding a column
                ' means adding its value at the same place in the VALUES list.
                strSQL = "INSERT INTO Creditors ("
                strSQL = strSQL & "IDNumber, C_CreditorsIDName, C_PrimaryLastName,"
                strSQL = strSQL & " C_PrimaryFirstName, C_PrimaryMailname,"
                strSQL = strSQL & " C_PrimaryMailname2, C_PrimaryEmail,"
                strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2,"
                strSQL = strSQL & " C_PrimaryAddress1, C_PrimaryAddress2,"
                strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
                strSQL = strSQL & " OnlineID"
                strSQL = strSQL & ") VALUES ("
                ' The key comes from the local strIDNumber, taken from the row, and not from
                ' m_strCreditorID. The value written is therefore exactly the one the DELETE above
                ' matched on.
                strSQL = strSQL & "'" & Replace(strIDNumber, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_CreditorsIDName, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryLastName, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryFirstName, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryMailname, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryMailname2, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryEmail, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryPhone1, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryPhone2, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryAddress1, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryAddress2, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryCity, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryState, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strC_PrimaryZip, "'", "''") & "'"
                ' The closing ");" ends the statement. WriteDataW receives one complete INSERT per
                ' creditor row.
                strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                WriteDataW()
            Next lngCount1
        End If
        'Add OnlineID To SQL String Where Clauses
        strSQL = "SELECT Judgment.* FROM Judgment WHERE CreditorID = '" & Replace(m_strCreditorID, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "Print"
        ReadData()
        If m_recSelectPrint.Rows.Count > 0 Then
            For lngCount1 = 0 To m_recSelectPrint.Rows.Count - 1
                ' strAccountNumber is a local that changes with each judgment. The DELETE, the
                ' INSERT and the Payment1 read for that judgment are all keyed on it, not on
                ' m_strAccountNumber.
                strAccountNumber = Trim(m_recSelectPrint.Rows(lngCount1)("AccountNumber").ToString)
                ' The CreditorID is kept as read and written back unchanged, as the 34th value of
                ' the INSERT.
                recLengthCID = Trim(m_recSelectPrint.Rows(lngCount1)("CreditorID").ToString)
                m_strCaseNumber = Trim(m_recSelectPrint.Rows(lngCount1)("Casenumber").ToString)
                m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(lngCount1)("JC_Agreement_Name").ToString)
                m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(lngCount1)("JD_Agreement_Name").ToString)
                m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(lngCount1)("PNameLine1").ToString)
                m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(lngCount1)("PNameLine2").ToString)
                m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(lngCount1)("PNameLine3").ToString)
                m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Plain1Address").ToString)
                m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Plain2Address").ToString)
                m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Plain3Address").ToString)
                m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(lngCount1)("DNameLine1").ToString)
                m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(lngCount1)("DNameLine2").ToString)
                m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(lngCount1)("DNameLine3").ToString)
                m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Def1Address").ToString)
                m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Def2Address").ToString)
                m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(lngCount1)("Def3Address").ToString)
                m_strCOURT = Trim(m_recSelectPrint.Rows(lngCount1)("Court").ToString)
                m_strCourtAddress = Trim(m_recSelectPrint.Rows(lngCount1)("CourtAddress").ToString)
                m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(lngCount1)("County_Prefix").ToString)
                m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(lngCount1)("County_Postfix").ToString)
                m_strCOUNTY = Trim(m_recSelectPrint.Rows(lngCount1)("County").ToString)
                m_strSTATE = Trim(m_recSelectPrint.Rows(lngCount1)("State").ToString)
                recLengthA = Trim(m_recSelectPrint.Rows(lngCount1)("Amount").ToString)
                recLengthAD = Trim(m_recSelectPrint.Rows(lngCount1)("AwardDate").ToString)
                recLengthId = Trim(m_recSelectPrint.Rows(lngCount1)("InterestDate").ToString)
                recLengthAPR = Trim(m_recSelectPrint.Rows(lngCount1)("APR").ToString)
                recLengthC = Trim(m_recSelectPrint.Rows(lngCount1)("CourtCost").ToString)
                recLengthAFees = Trim(m_recSelectPrint.Rows(lngCount1)("OJCFees").ToString)
                recLengthSFees = Trim(m_recSelectPrint.Rows(lngCount1)("JC_Fee").ToString)
                recLengthMYF = Trim(m_recSelectPrint.Rows(lngCount1)("My_Fee").ToString)
                recLengthCD = Trim(m_recSelectPrint.Rows(lngCount1)("ClosedDate").ToString)
                recLengthSD = Trim(m_recSelectPrint.Rows(lngCount1)("SatisfiedDate").ToString)
                m_strReasonForClose = Trim(m_recSelectPrint.Rows(lngCount1)("ReasonForClose").ToString)
                ' Purged and Solicitation come back as text. A Boolean field becomes "True" or
                ' "False", and DBNull becomes "", which is turned back into a SQL literal further
                ' down.
                strPurged = Trim(m_recSelectPrint.Rows(lngCount1)("Purged").ToString)
                strSolicitation = Trim(m_recSelectPrint.Rows(lngCount1)("Solicitation").ToString)
                strAccountStatus = Trim(m_recSelectPrint.Rows(lngCount1)("AccountStatus").ToString)
                strPercentPrincipal = Trim(m_recSelectPrint.Rows(lngCount1)("PercentPrincipal").ToString)
                strPercentCreditorFees = Trim(m_recSelectPrint.Rows(lngCount1)("PercentCreditorFees").ToString)
                strPercentCourtCosts = Trim(m_recSelectPrint.Rows(lngCount1)("PercentCourtCosts").ToString)
                ' Only these three money fields get a default, because only they are passed
                ' through CDec below. CDec rejects an empty string, so a blank Amount would
                ' otherwise throw.
                If recLengthA = "" Then recLengthA = "$0.00"
                If recLengthC = "" Then recLengthC = "$0.00"
                If recLengthAFees = "" Then recLengthAFees = "$0.00"
                ' CheckAccount runs while the members hold this judgment's values and before they
                ' are written. Its position between the read and the DELETE matters in the same
                ' way as CheckCreditor's.
                Call CheckAccount()
                ' The judgment is replaced by account number and OnlineID, not by CreditorID.
                ' Other judgments of the same creditor are therefore untouched by this DELETE.
                strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                WriteDataW()
                ' The Judgment INSERT lists 44 columns and builds 44 values in the same order. The
                ' three UpperCase columns each take the UCase of the value written just before
                ' them.
                strSQL = "INSERT INTO Judgment ("
                strSQL = strSQL & "AccountNumber, Casenumber, JC_Agreement_Name,"
                strSQL = strSQL & " JD_Agreement_Name, PNameLine1, PNameLine2,"
                strSQL = strSQL & " PNameLine3, Plain1Address, Plain2Address,"
                strSQL = strSQL & " Plain3Address, DNameLine1, DNameLine2,"
                strSQL = strSQL & " DNameLine3, Def1Address, Def2Address,"
                strSQL = strSQL & " Def3Address, Court, CourtUpperCase, CourtAddress,"
                strSQL = strSQL & " County_Prefix, County_Postfix, County,"
                strSQL = strSQL & " CountyUpperCase, State, StateUpperCase, Amount,"
                strSQL = strSQL & " AwardDate, InterestDate, APR, CourtCost,"
                strSQL = strSQL & " OJCFees, JC_Fee, My_Fee, CreditorID,"
                strSQL = strSQL & " ClosedDate, SatisfiedDate, ReasonForClose,"
                strSQL = strSQL & " Purged, Solicitation, AccountStatus,"
                strSQL = strSQL & " PercentPrincipal, PercentCreditorFees,"
                strSQL = strSQL & " PercentCourtCosts, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCaseNumber, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strJC_Agreement_Name, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strJD_Agreement_Name, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPNAMELINE1, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPNAMELINE2, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPNAMELINE3, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPLAIN1ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPLAIN2ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strPLAIN3ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDNAMELINE1, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDNAMELINE2, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDNAMELINE3, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDEF1ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDEF2ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strDEF3ADDRESS, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCOURT, "'", "''") & "'"
                ' CourtUpperCase is derived here rather than read. A court stored as "District
                ' Court" is written again as "DISTRICT COURT".
                strSQL = strSQL & ", '" & Replace(UCase(m_strCOURT), "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCourtAddress, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCOUNTY_PREFIX, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCOUNTY_POSTFIX, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strCOUNTY, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(UCase(m_strCOUNTY), "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(m_strSTATE, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(UCase(m_strSTATE), "'", "''") & "'"
                ' An empty Amount, CourtCost or OJCFees was set to "$0.00" above. A non-numeric
                ' value makes CDec throw, and by then the delete for this account has already run.
                ' FormatCurrency follows the current culture: 1234.5 becomes "$1,234.50" under a
                ' US culture.
                strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthA)) & "'"
                ' AwardDate, InterestDate and APR are copied as text, without CDate or CDec.
                ' Whatever format they were read in is the format written back.
                strSQL = strSQL & ", '" & Replace(recLengthAD, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(recLengthId, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(recLengthAPR, "'", "''") & "'"
                strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthC)) & "'"
                strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthAFees)) & "'"
                ' JC_Fee and My_Fee are copied as read, with no "$0.00" default and no currency
                ' formatting, unlike Amount, CourtCost and OJCFees.
                strSQL = strSQL & ", '" & Replace(recLengthSFees, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(recLengthMYF, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(recLengthCID, "'", "''") & "'"
                ' Any non-empty string sorts after "", so this is a non-empty test. A blank
                ' ClosedDate becomes the literal Null, not an empty quoted string; a filled one is
                ' written as quoted text.
                If recLengthCD > "" Then
                    strSQL = strSQL & ", '" & Replace(recLengthCD, "'", "''") & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                If recLengthSD > "" Then
                    strSQL = strSQL & ", '" & Replace(recLengthSD, "'", "''") & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                strSQL = strSQL & ", '" & Replace(m_strReasonForClose, "'", "''") & "'"
                ' UCase makes the test case-insensitive: "True" and "TRUE" give the SQL literal
                ' True, while "False", "" or any other text gives False.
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
                ' AccountStatus and the three percentages are written as read, quoted and escaped,
                ' with no numeric conversion.
                strSQL = strSQL & ", '" & Replace(strAccountStatus, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(strPercentPrincipal, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(strPercentCreditorFees, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(strPercentCourtCosts, "'", "''") & "'"
                ' OnlineID is the last value and carries the closing ");". It must stay paired
                ' with the last column name in the list above.
                strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                WriteDataW()
                'Add OnlineID To SQL String Where Clauses
                strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                ' With "P" the result lands in m_recSelectP. Payment1Total also reads that table,
                ' by row index, while the INSERT below is being built.
                m_strWhichRead = "P"
                ReadData()
                ' An account with no Payment1 row gets no Payment1 write. The Judgment loop then
                ' moves on to the next account.
                If m_recSelectP.Rows.Count > 0 Then
                    For lngCount2 = 0 To m_recSelectP.Rows.Count - 1
                        ' Each Payment1 row is read into locals. The DELETE and INSERT for the row
                        ' follow in the same pass.
                        recLengthCP = Trim(m_recSelectP.Rows(lngCount2)("CurrentPrincipal").ToString)
                        recLengthCI = Trim(m_recSelectP.Rows(lngCount2)("CurrentInterest").ToString)
                        recLengthCAF = Trim(m_recSelectP.Rows(lngCount2)("CurrentRecoveryFees").ToString)
                        recLengthCAFees = Trim(m_recSelectP.Rows(lngCount2)("CurrentOJCFees").ToString)
                        recLengthCC = Trim(m_recSelectP.Rows(lngCount2)("CurrentCourtCosts").ToString)
                        recLengthCB = Trim(m_recSelectP.Rows(lngCount2)("CurrentBalance").ToString)
                        recLengthPD = Trim(m_recSelectP.Rows(lngCount2)("PerDiem").ToString)
                        recLengthIE = Trim(m_recSelectP.Rows(lngCount2)("InterestStartDate").ToString)
                        recLengthLD = Trim(m_recSelectP.Rows(lngCount2)("LastDate1").ToString)
                        recLengthLD2 = Trim(m_recSelectP.Rows(lngCount2)("LastDate2").ToString)
                        recLengthLD3 = Trim(m_recSelectP.Rows(lngCount2)("LastDate3").ToString)
                        recLengthLD4 = Trim(m_recSelectP.Rows(lngCount2)("LastDate4").ToString)
                        recLengthLD5 = Trim(m_recSelectP.Rows(lngCount2)("LastDate5").ToString)
                        recLengthLP = Trim(m_recSelectP.Rows(lngCount2)("LastPayment1").ToString)
                        recLengthLP2 = Trim(m_recSelectP.Rows(lngCount2)("LastPayment2").ToString)
                        recLengthLP3 = Trim(m_recSelectP.Rows(lngCount2)("LastPayment3").ToString)
                        recLengthLP4 = Trim(m_recSelectP.Rows(lngCount2)("LastPayment4").ToString)
                        recLengthLP5 = Trim(m_recSelectP.Rows(lngCount2)("LastPayment5").ToString)
                        recLengthLR = Trim(m_recSelectP.Rows(lngCount2)("LastRebate1").ToString)
                        recLengthLR2 = Trim(m_recSelectP.Rows(lngCount2)("LastRebate2").ToString)
                        recLengthLR3 = Trim(m_recSelectP.Rows(lngCount2)("LastRebate3").ToString)
                        recLengthLR4 = Trim(m_recSelectP.Rows(lngCount2)("LastRebate4").ToString)
                        recLengthLR5 = Trim(m_recSelectP.Rows(lngCount2)("LastRebate5").ToString)
                        recLengthLaFees1 = Trim(m_recSelectP.Rows(lngCount2)("LastRecoveryFees1").ToString)
                        recLengthLaFees2 = Trim(m_recSelectP.Rows(lngCount2)("LastRecoveryFees2").ToString)
                        recLengthLaFees3 = Trim(m_recSelectP.Rows(lngCount2)("LastRecoveryFees3").ToString)
                        recLengthLaFees4 = Trim(m_recSelectP.Rows(lngCount2)("LastRecoveryFees4").ToString)
                        recLengthLaFees5 = Trim(m_recSelectP.Rows(lngCount2)("LastRecoveryFees5").ToString)
                        recLengthLcFees1 = Trim(m_recSelectP.Rows(lngCount2)("LastCreditorFees1").ToString)
                        recLengthLcFees2 = Trim(m_recSelectP.Rows(lngCount2)("LastCreditorFees2").ToString)
                        recLengthLcFees3 = Trim(m_recSelectP.Rows(lngCount2)("LastCreditorFees3").ToString)
                        recLengthLcFees4 = Trim(m_recSelectP.Rows(lngCount2)("LastCreditorFees4").ToString)
                        recLengthLcFees5 = Trim(m_recSelectP.Rows(lngCount2)("LastCreditorFees5").ToString)
                        recLengthLc1 = Trim(m_recSelectP.Rows(lngCount2)("LastCourtCosts1").ToString)
                        recLengthLc2 = Trim(m_recSelectP.Rows(lngCount2)("LastCourtCosts2").ToString)
                        recLengthLc3 = Trim(m_recSelectP.Rows(lngCount2)("LastCourtCosts3").ToString)
                        recLengthLc4 = Trim(m_recSelectP.Rows(lngCount2)("LastCourtCosts4").ToString)
                        recLengthLc5 = Trim(m_recSelectP.Rows(lngCount2)("LastCourtCosts5").ToString)
                        recLengthLI = Trim(m_recSelectP.Rows(lngCount2)("LastInterestOwed").ToString)
                        recLengthLPO = Trim(m_recSelectP.Rows(lngCount2)("LastPrincipalOwed").ToString)
                        recLengthLO = Trim(m_recSelectP.Rows(lngCount2)("LastCourtOwed").ToString)
                        recLengthSaPa = Trim(m_recSelectP.Rows(lngCount2)("SavedPayments").ToString)
                        recLengthSaRe = Trim(m_recSelectP.Rows(lngCount2)("SavedRebates").ToString)
                        recLengthSaRF = Trim(m_recSelectP.Rows(lngCount2)("SavedRecoveryFees").ToString)
                        recLengthSaC = Trim(m_recSelectP.Rows(lngCount2)("SavedCreditorFees").ToString)
                        recLengthSaCC = Trim(m_recSelectP.Rows(lngCount2)("SavedCourtCosts").ToString)
                        recLengthSaI = Trim(m_recSelectP.Rows(lngCount2)("SavedInterest").ToString)
                        recLengthSaTt2 = Trim(m_recSelectP.Rows(lngCount2)("OweTotal").ToString)
                        recLengthSaPt2 = Trim(m_recSelectP.Rows(lngCount2)("PaidTotal").ToString)
                        ' The money columns passed through CDec below get "$0.00" when blank so
                        ' that CDec is not handed an empty string. PerDiem, InterestStartDate and
                        ' the LastDate columns get no default: the LastDate columns are tested for
                        ' "" and written as NULL instead.
                        If recLengthCP = "" Then recLengthCP = "$0.00"
                        If recLengthCI = "" Then recLengthCI = "$0.00"
                        If recLengthCAF = "" Then recLengthCAF = "$0.00"
                        If recLengthCAFees = "" Then recLengthCAFees = "$0.00"
                        If recLengthCC = "" Then recLengthCC = "$0.00"
                        If recLengthCB = "" Then recLengthCB = "$0.00"
                        If recLengthLP = "" Then recLengthLP = "$0.00"
                        If recLengthLP2 = "" Then recLengthLP2 = "$0.00"
                        If recLengthLP3 = "" Then recLengthLP3 = "$0.00"
                        If recLengthLP4 = "" Then recLengthLP4 = "$0.00"
                        If recLengthLP5 = "" Then recLengthLP5 = "$0.00"
                        If recLengthLR = "" Then recLengthLR = "$0.00"
                        If recLengthLR2 = "" Then recLengthLR2 = "$0.00"
                        If recLengthLR3 = "" Then recLengthLR3 = "$0.00"
                        If recLengthLR4 = "" Then recLengthLR4 = "$0.00"
                        If recLengthLR5 = "" Then recLengthLR5 = "$0.00"
                        If recLengthLaFees1 = "" Then recLengthLaFees1 = "$0.00"
                        If recLengthLaFees2 = "" Then recLengthLaFees2 = "$0.00"
                        If recLengthLaFees3 = "" Then recLengthLaFees3 = "$0.00"
                        If recLengthLaFees4 = "" Then recLengthLaFees4 = "$0.00"
                        If recLengthLaFees5 = "" Then recLengthLaFees5 = "$0.00"
                        If recLengthLcFees1 = "" Then recLengthLcFees1 = "$0.00"
                        If recLengthLcFees2 = "" Then recLengthLcFees2 = "$0.00"
                        If recLengthLcFees3 = "" Then recLengthLcFees3 = "$0.00"
                        If recLengthLcFees4 = "" Then recLengthLcFees4 = "$0.00"
                        If recLengthLcFees5 = "" Then recLengthLcFees5 = "$0.00"
                        If recLengthLc1 = "" Then recLengthLc1 = "$0.00"
                        If recLengthLc2 = "" Then recLengthLc2 = "$0.00"
                        If recLengthLc3 = "" Then recLengthLc3 = "$0.00"
                        If recLengthLc4 = "" Then recLengthLc4 = "$0.00"
                        If recLengthLc5 = "" Then recLengthLc5 = "$0.00"
                        If recLengthLI = "" Then recLengthLI = "$0.00"
                        If recLengthLPO = "" Then recLengthLPO = "$0.00"
                        If recLengthLO = "" Then recLengthLO = "$0.00"
                        If recLengthSaPa = "" Then recLengthSaPa = "$0.00"
                        If recLengthSaRe = "" Then recLengthSaRe = "$0.00"
                        If recLengthSaRF = "" Then recLengthSaRF = "$0.00"
                        If recLengthSaC = "" Then recLengthSaC = "$0.00"
                        If recLengthSaCC = "" Then recLengthSaCC = "$0.00"
                        If recLengthSaI = "" Then recLengthSaI = "$0.00"
                        If recLengthSaTt2 = "" Then recLengthSaTt2 = "$0.00"
                        If recLengthSaPt2 = "" Then recLengthSaPt2 = "$0.00"
                        ' This DELETE sits inside the row loop. It runs once per Payment1 row and
                        ' removes every Payment1 row for the account and OnlineID before the
                        ' INSERT of the current row.
                        strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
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
                        strSQL = strSQL & " SavedCourtCosts, SavedInterest, OweTotal, PaidTotal,"
                        strSQL = strSQL & " OnlineID, GrossInterest,"
                        strSQL = strSQL & " InterestPaid2Date, PrincipalPaid2Date, TotalPayments,"
                        strSQL = strSQL & " CostsFeesExpenses, AdjCostsFeesExpenses,"
                        strSQL = strSQL & " CostsExpenses, AdjCostsExpenses,"
                        strSQL = strSQL & " OwedCostsFeesExpenses, AdjOwedCostsFeesExpenses,"
                        strSQL = strSQL & " OwedCostsExpenses, AdjOwedCostsExpenses,"
                        strSQL = strSQL & " PaidCostsFeesExpenses, AdjPaidCostsFeesExpenses,"
                        strSQL = strSQL & " PaidCostsExpenses, AdjPaidCostsExpenses"
                        strSQL = strSQL & ") VALUES ("
                        ' There are 67 columns and 67 values, matched by position. The sixteen
                        ' total values follow OnlineID in the order their columns are listed.
                        strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "'"
                        ' The Current columns are normalized through CDec and FormatCurrency,
                        ' which follows the current culture: under a US culture a value of 250 is
                        ' written as '$250.00'. A value CDec cannot parse throws after the DELETE
                        ' above has already run.
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCP)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCI)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCAF)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCAFees)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCC)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthCB)) & "'"
                        ' PerDiem and InterestStartDate are copied as text, quoted and escaped,
                        ' with no conversion.
                        strSQL = strSQL & ", '" & Replace(recLengthPD, "'", "''") & "'"
                        strSQL = strSQL & ", '" & Replace(recLengthIE, "'", "''") & "'"
                        ' A filled LastDate goes through CDate and is concatenated back as text in
                        ' the current culture's date format. A blank one becomes an unquoted NULL.
                        If recLengthLD > "" Then
                            strSQL = strSQL & ", '" & CDate(recLengthLD) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If recLengthLD2 > "" Then
                            strSQL = strSQL & ", '" & CDate(recLengthLD2) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If recLengthLD3 > "" Then
                            strSQL = strSQL & ", '" & CDate(recLengthLD3) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If recLengthLD4 > "" Then
                            strSQL = strSQL & ", '" & CDate(recLengthLD4) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If recLengthLD5 > "" Then
                            strSQL = strSQL & ", '" & CDate(recLengthLD5) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        ' The LastPayment through LastCourtCosts values use CDec alone, without
                        ' FormatCurrency, so the currency symbol and grouping are dropped. Under a
                        ' US culture a stored 12.50 is written as '12.5'.
                        strSQL = strSQL & ", '" & CDec(recLengthLP) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLP2) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLP3) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLP4) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLP5) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLR) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLR2) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLR3) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLR4) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLR5) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLaFees1) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLaFees2) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLaFees3) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLaFees4) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLaFees5) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLcFees1) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLcFees2) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLcFees3) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLcFees4) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLcFees5) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLc1) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLc2) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLc3) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLc4) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthLc5) & "'"
                        ' LastInterestOwed, LastPrincipalOwed and LastCourtOwed are written in
                        ' currency form, unlike the LastPayment group above them.
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthLI)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthLPO)) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthLO)) & "'"
                        ' The Saved columns and OweTotal are written as plain decimals. PaidTotal,
                        ' the next value, is the only one of this group written in currency form.
                        strSQL = strSQL & ", '" & CDec(recLengthSaPa) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaRe) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaRF) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaC) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaCC) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaI) & "'"
                        strSQL = strSQL & ", '" & CDec(recLengthSaTt2) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(recLengthSaPt2)) & "'"
                        ' OnlineID is the 51st value here; it is not last in this INSERT. The
                        ' sixteen totals that follow must keep the order of the columns listed
                        ' after it.
                        strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        'Add Additional New Fields To Update
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "GrossInterest", lblTotalInterest.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "InterestPaid2Date", lblInterestPaid2Date.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "PrincipalPaid2Date", lblPrincipalPaid2Date.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "TotalPayments", lblTotalPayments.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "CostsFeesExpenses", lblCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjCostsFeesExpenses", lblAdjCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "CostsExpenses", lblCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjCostsExpenses", lblAdjCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "OwedCostsFeesExpenses", lblOwedCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjOwedCostsFeesExpenses", lblAdjOwedCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "OwedCostsExpenses", lblOwedCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjOwedCostsExpenses", lblAdjOwedCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "PaidCostsFeesExpenses", lblPaidCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjPaidCostsFeesExpenses", lblAdjPaidCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "PaidCostsExpenses", lblPaidCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngCount2, "AdjPaidCostsExpenses", lblAdjPaidCostsExpenses.Text, strAccountNumber)
                        ' The statement is closed only after all sixteen totals, because OnlineID
                        ' did not end the VALUES list.
                        strSQL = strSQL & ");"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteDataW()
                    Next lngCount2
                End If
            Next lngCount1
        End If
        'Add OnlineID To SQL String Where Clauses
        strSQL = "SELECT Payment2.* FROM Payment2 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        ' m_recSelectP is reused here. This is only sound because the Payment1 loops, and the
        ' Payment1Total calls that depend on that table, have all finished.
        m_strWhichRead = "P"
        ReadData()
        If m_recSelectP.Rows.Count > 0 Then
            For lngCount2 = 0 To m_recSelectP.Rows.Count - 1
                strPaymentDate = Trim(m_recSelectP.Rows(lngCount2)("PaymentDate").ToString)
                strPayment = Trim(m_recSelectP.Rows(lngCount2)("Payment").ToString)
                strRebate = Trim(m_recSelectP.Rows(lngCount2)("Rebate").ToString)
                strAppInterest = Trim(m_recSelectP.Rows(lngCount2)("AppInterest").ToString)
                strRecoveryFees = Trim(m_recSelectP.Rows(lngCount2)("Recovery_Fees").ToString)
                strOJCFees = Trim(m_recSelectP.Rows(lngCount2)("OJC_Fees").ToString)
                strCourtCosts = Trim(m_recSelectP.Rows(lngCount2)("Court_Costs").ToString)
                ' Payment2 rows are only inserted. No DELETE precedes them, so the rows already on
                ' the write side for this account and OnlineID are left in place.
                strSQL = "INSERT INTO Payment2 ("
                strSQL = strSQL & "AccountNumber, PaymentDate, Payment, Rebate,"
                strSQL = strSQL & " AppInterest, Recovery_Fees, OJC_Fees, Court_Costs,"
                strSQL = strSQL & " OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(m_strAccountNumber, "'", "''") & "'"
                ' Each column takes an unquoted NULL when blank. PaymentDate goes through CDate
                ' and the money fields through CDec, both rendered in the current culture.
                If strPaymentDate > "" Then
                    strSQL = strSQL & ", '" & CDate(strPaymentDate) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strPayment > "" Then
                    ' CDec drops formatting, so under a US culture a stored 1,000.00 is written as
                    ' '1000'. Text CDec cannot parse throws at this point.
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
                If strRecoveryFees > "" Then
                    strSQL = strSQL & ", '" & CDec(strRecoveryFees) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strOJCFees > "" Then
                    strSQL = strSQL & ", '" & CDec(strOJCFees) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                If strCourtCosts > "" Then
                    strSQL = strSQL & ", '" & CDec(strCourtCosts) & "'"
                Else
                    strSQL = strSQL & ", NULL"
                End If
                ' OnlineID closes both the values and the statement, matching the last name in the
                ' column list.
                strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                WriteDataW()
            Next lngCount2
        End If
    End Sub

    ' The open account takes its totals from the form; any other account keeps the totals
    ' stored in its own Payment1 row.
    Private Function Payment1Total(ByVal lngRow As Long, ByVal strColumn As String, ByVal strLabel As String, ByVal strAccountNumber As String) As String
        Dim strValue As String
        ' For the open account the form's label text is used, so the figure shown on screen is
        ' what gets saved. The label gets no blank default, so it must hold text that CDec
        ' accepts.
        If strAccountNumber = m_strAccountNumber Then
            strValue = strLabel
        Else
            ' For any other account the total stored in the Payment1 row is kept. A blank field
            ' becomes "$0.00", which reaches the output as zero in currency form.
            strValue = Trim(m_recSelectP.Rows(lngRow)(strColumn).ToString)
            If strValue = "" Then strValue = "$0.00"
        End If
        ' CDec and then FormatCurrency normalize the value in the current culture. Under a US
        ' culture 1234.5 is returned as '$1,234.50', with its quotes, ready to append to the
        ' VALUES list.
        Return "'" & FormatCurrency(CDec(strValue)) & "'"
    End Function
End Class
