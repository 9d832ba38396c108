' Rewrites one account's Creditors, Judgment and Payment1 rows for the current OnlineID. Each row
' is read, its text trimmed, its blank amounts defaulted and its amounts and dates reformatted,
' and then the stored row is replaced by a DELETE followed by an INSERT. Reads go through ReadData
' into m_recSelectPrint or m_recSelectP, and writes go through WriteDataW on m_ConnectionW, which
' GetConnectionW reopens when needed. Values pass through form fields such as m_strC_PrimaryCity
' and m_strCOURT, which keep the copied values after the call. The three steps must run in the
' written order, and the payment insert also reads sixteen totals from labels on this form.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Drawing.Printing
Imports WordApp = Microsoft.Office.Interop.Word.Application
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies the current account in three steps: creditor, then judgment, then payment record.
    ''' Each step reads its row through ReadData, deletes the matching row through the write
    ''' connection, then inserts the copy. A step runs only when its SELECT returns a row, and only
    ''' row 0 is copied when several match. Every statement is limited to the OnlineID of the
    ''' current database, p_strOnlineID(p_shoDataBase).
    ''' </summary>
    Private Sub Populate4Query1()
        ' Local copy of the form's account number, used as the default write key. The form field
        ' m_strAccountNumber itself is never assigned in this method.
        Dim strAccountNumber As String = m_strAccountNumber
        ' One buffer for all nine statements, reads included. Each statement begins with a plain
        ' assignment (strSQL = "..."), so no text from the previous statement carries over.
        Dim strSQL As String
        ' Creditors flagged with NeedDelete are not copied. A NULL flag counts the same as FALSE.
        strSQL = "SELECT Creditors.* FROM Creditors WHERE IDNumber = '" & SqlText(m_strCreditorID) & "'"
        ' NeedDelete = FALSE alone would drop rows whose flag is NULL, because a comparison with
        ' NULL is never true. The IS NULL test brings those rows back in.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' p_strOnlineID(p_shoDataBase) is read again for every statement. If it changed during the
        ' call, the reads and the writes would target different OnlineIDs.
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
        ' ReadData takes its statement from m_strSQL. m_strWhichRead "Print" is what makes the
        ' result land in m_recSelectPrint, which the check below reads.
        m_strSQL = strSQL
        ' Stores the line number of this statement next to the SQL about to run. StackFrame
        ' reports 0 here when no symbol file is available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Print"
        ' After this call m_recSelectPrint holds the creditor rows. They are read from here until
        ' the judgment read replaces them.
        ReadData()
        ' With no row, nothing is deleted or written for the creditor and CheckCreditor is not
        ' called. The m_strC_ fields then keep whatever they held before this method ran.
        If m_recSelectPrint.Rows.Count > 0 Then
            ' Only index 0 is ever read. When more than one creditor row matches, the rest are not
            ' read here.
            Dim CurrentRow As Long = 0
            ' The copy is keyed by the trimmed IDNumber from the row, not by m_strCreditorID.
            ' Every field copied in this method is trimmed, so leading and trailing blanks do not
            ' reach the target.
            Dim tstrCreditorID As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("IDNumber").ToString)
            ' These are form fields, not locals. The copied creditor values stay on the form after
            ' the method returns, and the INSERT below reads them back from these fields.
            m_strC_CreditorsIDName = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_CreditorsIDName").ToString)
            m_strC_PrimaryLastName = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryLastName").ToString)
            m_strC_PrimaryFirstName = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryFirstName").ToString)
            m_strC_PrimaryMailname = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryMailname").ToString)
            m_strC_PrimaryMailname2 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryMailname2").ToString)
            m_strC_PrimaryEmail = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryEmail").ToString)
            m_strC_PrimaryPhone1 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryPhone1").ToString)
            m_strC_PrimaryPhone2 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryPhone2").ToString)
            m_strC_PrimaryAddress1 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryAddress1").ToString)
            m_strC_PrimaryAddress2 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryAddress2").ToString)
            m_strC_PrimaryCity = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryCity").ToString)
            m_strC_PrimaryState = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryState").ToString)
            m_strC_PrimaryZip = Trim(m_recSelectPrint.Rows(CurrentRow).Item("C_PrimaryZip").ToString)
            ' Called once the fields above are filled and before any write. If CheckCreditor reads
            ' or changes the m_strC_ fields, it works on this row's values, and any change it
            ' makes reaches the INSERT. tstrCreditorID is local and stays out of its reach.
            CheckCreditor()
            ' Delete-then-insert replaces any older copy of this creditor for the same OnlineID.
            ' They are two separate writes, so the old row is already gone if the INSERT fails.
            strSQL = "DELETE FROM Creditors WHERE IDNumber = '" & SqlText(tstrCreditorID) & "'"
            ' With no NeedDelete condition, every row this WHERE clause matches is removed,
            ' flagged or not. The single INSERT then leaves one row in their place.
            strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            ' Checked before every write, so a connection that closed or broke after the previous
            ' statement is reopened before the next one.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' m_strErrorLine is set before m_strSQL here but after it for the reads. Both are set
            ' before the call, so the order between them has no effect.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()
            ' 15 columns, matched to the VALUES list below by position. Adding a column means
            ' adding its value at the same place.
            strSQL = "INSERT INTO Creditors ("
            strSQL = strSQL & "IDNumber, C_CreditorsIDName, C_PrimaryLastName,"
            strSQL = strSQL & " C_PrimaryFirstName, C_PrimaryMailname,"
            strSQL = strSQL & " C_PrimaryMailname2, C_PrimaryEmail,"
            strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2,"
            strSQL = strSQL & " C_PrimaryAddress1, C_PrimaryAddress2,"
            strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(tstrCreditorID) & "'"

            strSQL = strSQL & ", '" & SqlText(m_strC_CreditorsIDName) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryLastName) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryFirstName) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryMailname) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryMailname2) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryEmail) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryPhone1) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryPhone2) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryAddress1) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryAddress2) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryCity) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryState) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strC_PrimaryZip) & "'"
            strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "');"
            ' Only Closed and Broken cause a reconnect. A connection in any other state, such as
            ' Open, is passed to WriteDataW as it is.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The judgment step below runs whether or not a creditor row was found, so a missing
            ' creditor does not stop the judgment or payment copy.
            WriteDataW()
        End If
        ' The judgment is looked up by m_strAccountNumber. Its result reuses m_recSelectPrint, so
        ' the creditor values must already be taken out of it before this point.
        strSQL = "SELECT Judgment.* FROM Judgment"
        strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Print"
        ReadData()
        ' As with the creditor, no row means no judgment write and no CheckAccount call. The
        ' payment step still runs next.
        If m_recSelectPrint.Rows.Count > 0 Then
            Dim CurrentRow As Long = 0
            ' This account number, read back from the row, keys the judgment delete and insert. It
            ' also keys the Payment1 delete and insert further down; without a judgment row those
            ' keep m_strAccountNumber.
            strAccountNumber = Trim(m_recSelectPrint.Rows(CurrentRow).Item("AccountNumber").ToString)
            ' Declared inside this If block, so it is separate from the creditor block's
            ' tstrCreditorID. It is the judgment row's own CreditorID, written back unchanged and
            ' never compared with the creditor copied above.
            Dim tstrCreditorID As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("CreditorID").ToString)
            ' The text fields go into form members such as m_strCaseNumber and m_strCOURT, which
            ' keep this judgment's values on the form after the call.
            m_strCaseNumber = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Casenumber").ToString)
            m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(CurrentRow).Item("JC_Agreement_Name").ToString)
            m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(CurrentRow).Item("JD_Agreement_Name").ToString)
            m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("PNameLine1").ToString)
            m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("PNameLine2").ToString)
            m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("PNameLine3").ToString)
            m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Plain1Address").ToString)
            m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Plain2Address").ToString)
            m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Plain3Address").ToString)
            m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("DNameLine1").ToString)
            m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("DNameLine2").ToString)
            m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(CurrentRow).Item("DNameLine3").ToString)
            m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Def1Address").ToString)
            m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Def2Address").ToString)
            m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Def3Address").ToString)
            m_strCOURT = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Court").ToString)
            m_strCourtAddress = Trim(m_recSelectPrint.Rows(CurrentRow).Item("CourtAddress").ToString)
            m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(CurrentRow).Item("County_Prefix").ToString)
            m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(CurrentRow).Item("County_Postfix").ToString)
            m_strCOUNTY = Trim(m_recSelectPrint.Rows(CurrentRow).Item("County").ToString)
            m_strSTATE = Trim(m_recSelectPrint.Rows(CurrentRow).Item("State").ToString)
            ' Money, date and flag fields are held as text here and converted only while the
            ' INSERT is built.
            Dim tstrAmount As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Amount").ToString)
            Dim tstrAwardDate As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("AwardDate").ToString)
            Dim tstrInterestDate As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("InterestDate").ToString)
            Dim tstrAPR As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("APR").ToString)
            Dim tstrCourtCost As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("CourtCost").ToString)
            Dim tstrOJCFees As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("OJCFees").ToString)
            Dim tstrJC_Fee As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("JC_Fee").ToString)
            Dim tstrMy_Fee As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("My_Fee").ToString)
            Dim tstrClosedDate As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("ClosedDate").ToString)
            Dim tstrSatisfiedDate As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("SatisfiedDate").ToString)
            ' ReasonForClose is the only field in this group kept in a form member. The other
            ' money, date and flag values stay in locals of this block.
            m_strReasonForClose = Trim(m_recSelectPrint.Rows(CurrentRow).Item("ReasonForClose").ToString)
            Dim tstrPurged As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Purged").ToString)
            Dim tstrSolicitation As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Solicitation").ToString)
            Dim tstrAccountStatus As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("AccountStatus").ToString)
            Dim tstrCollected As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("Collected").ToString)
            Dim tstrCourtOrderedPayment As String = Trim(m_recSelectPrint.Rows(CurrentRow).Item("CourtOrderedPayment").ToString)
            ' Exactly these five values are passed to CDec later, so only they get a placeholder.
            ' APR, JC_Fee, My_Fee and the dates are written as text and need none. A non-blank
            ' value that CDec cannot read throws.
            If tstrAmount = "" Then tstrAmount = "$0.00"
            If tstrCourtCost = "" Then tstrCourtCost = "$0.00"
            If tstrOJCFees = "" Then tstrOJCFees = "$0.00"
            If tstrCollected = "" Then tstrCollected = "$0.00"
            If tstrCourtOrderedPayment = "" Then tstrCourtOrderedPayment = "$0.00"
            ' CheckAccount is called with all judgment values held and before the DELETE, so it
            ' has already run if anything later in this step fails.
            CheckAccount()
            ' Every Judgment row this WHERE clause matches is removed, but only row 0 is inserted
            ' again. Two rows for one account and OnlineID therefore end up as one.
            strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & SqlText(strAccountNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The old judgment row is gone from this point. The INSERT is built afterwards, so if
            ' a CDec call below throws on a non-numeric amount, no row is written back.
            WriteDataW()
            ' 43 columns, matched by position. Court, County and State are each followed by their
            ' upper-case column, in the same order as the values.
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
            ' Value 1 of 43, the row's trimmed AccountNumber, the same value the DELETE above
            ' used.
            strSQL = strSQL & "'" & SqlText(strAccountNumber) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCaseNumber) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strJC_Agreement_Name) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strJD_Agreement_Name) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPNAMELINE1) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPNAMELINE2) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPNAMELINE3) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPLAIN1ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPLAIN2ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strPLAIN3ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDNAMELINE1) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDNAMELINE2) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDNAMELINE3) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDEF1ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDEF2ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strDEF3ADDRESS) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCOURT) & "'"
            ' The upper-case columns are not read from the source. They are recomputed from the
            ' copied value, so "Kings" is stored as "KINGS".
            strSQL = strSQL & ", '" & SqlText(UCase(m_strCOURT)) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCourtAddress) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCOUNTY_PREFIX) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCOUNTY_POSTFIX) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strCOUNTY) & "'"
            ' CountyUpperCase and StateUpperCase are recomputed the same way as CourtUpperCase,
            ' from the trimmed m_strCOUNTY and m_strSTATE.
            strSQL = strSQL & ", '" & SqlText(UCase(m_strCOUNTY)) & "'"
            strSQL = strSQL & ", '" & SqlText(m_strSTATE) & "'"
            strSQL = strSQL & ", '" & SqlText(UCase(m_strSTATE)) & "'"
            ' FormatCurrency stores the amount as text in the current culture's currency format.
            ' Under en-US, 1234.5 becomes "$1,234.50". A NULL source value reads as "", which was
            ' set to "$0.00" above.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrAmount)) & "'"
            ' AwardDate and InterestDate go in as the source's text form of the date, trimmed,
            ' with no CDate parse, unlike the Payment1 LastDate fields.
            strSQL = strSQL & ", '" & SqlText(tstrAwardDate) & "'"
            strSQL = strSQL & ", '" & SqlText(tstrInterestDate) & "'"
            ' APR, JC_Fee and My_Fee are copied as the source text, with no numeric conversion or
            ' formatting.
            strSQL = strSQL & ", '" & SqlText(tstrAPR) & "'"
            ' CourtCost and OJCFees are parsed and reformatted the same way as Amount, so under
            ' en-US a stored "12.5" is written as "$12.50".
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCourtCost)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrOJCFees)) & "'"
            strSQL = strSQL & ", '" & SqlText(tstrJC_Fee) & "'"
            strSQL = strSQL & ", '" & SqlText(tstrMy_Fee) & "'"
            ' Value 34 of 43, placed after My_Fee. It comes from the judgment row, not from the
            ' creditor step's tstrCreditorID.
            strSQL = strSQL & ", '" & SqlText(tstrCreditorID) & "'"
            ' A blank date is written as SQL Null rather than ''. Any non-empty string compares
            ' greater than "". AwardDate and InterestDate above are always written as quoted text,
            ' even when blank.
            If tstrClosedDate > "" Then
                strSQL = strSQL & ", '" & SqlText(tstrClosedDate) & "'"
            Else
                ' Null here and NULL in the Payment1 insert are the same SQL keyword, since SQL
                ' keywords ignore case.
                strSQL = strSQL & ", Null"
            End If
            If tstrSatisfiedDate > "" Then
                strSQL = strSQL & ", '" & SqlText(tstrSatisfiedDate) & "'"
            Else
                strSQL = strSQL & ", Null"
            End If
            ' ReasonForClose is quoted even when blank, unlike ClosedDate and SatisfiedDate just
            ' above.
            strSQL = strSQL & ", '" & SqlText(m_strReasonForClose) & "'"
            ' A Boolean column reads back as "True" or "False", and UCase makes the test ignore
            ' case. NULL, blank or any other text is written as False.
            If UCase(tstrPurged) = "TRUE" Then
                strSQL = strSQL & ", True"
            Else
                strSQL = strSQL & ", False"
            End If
            ' Solicitation follows the same rule as Purged: only a case-insensitive "true" is
            ' written as True.
            If UCase(tstrSolicitation) = "TRUE" Then
                strSQL = strSQL & ", True"
            Else
                strSQL = strSQL & ", False"
            End If
            strSQL = strSQL & ", '" & SqlText(tstrAccountStatus) & "'"
            ' Collected and CourtOrderedPayment were defaulted above and are formatted as currency
            ' like Amount.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCollected)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCourtOrderedPayment)) & "'"
            ' Value 43, OnlineID, closes the list.
            strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The judgment row is still in m_recSelectPrint after this, because the payment read
            ' below does not replace that table.
            WriteDataW()
        End If
        ' Looked up with the same m_strAccountNumber as the judgment. m_strWhichRead "P" sends the
        ' result to m_recSelectP, not m_recSelectPrint.
        strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "P"
        ' After this call m_recSelectP holds the Payment1 rows. Only row 0 is read.
        ReadData()
        ' Without a payment row, nothing in Payment1 is deleted or written and the total labels
        ' below are never read. Their contents matter only when a row exists.
        If m_recSelectP.Rows.Count > 0 Then
            Dim CurrentRow As Long = 0
            ' The 49 fields read here are all held as trimmed text. A NULL column gives "" through
            ' ToString, which the defaults below then handle.
            Dim tstrCurrentPrincipal As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentPrincipal").ToString)
            Dim tstrCurrentInterest As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentInterest").ToString)
            Dim tstrCurrentRecoveryFees As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentRecoveryFees").ToString)
            Dim tstrCurrentOJCFees As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentOJCFees").ToString)
            Dim tstrCurrentCourtCosts As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentCourtCosts").ToString)
            Dim tstrCurrentBalance As String = Trim(m_recSelectP.Rows(CurrentRow).Item("CurrentBalance").ToString)
            Dim tstrPerDiem As String = Trim(m_recSelectP.Rows(CurrentRow).Item("PerDiem").ToString)
            ' InterestStartDate is held as tstrStartDate and copied as text. Unlike LastDate1 to
            ' LastDate5, it is neither parsed nor turned into NULL when blank.
            Dim tstrStartDate As String = Trim(m_recSelectP.Rows(CurrentRow).Item("InterestStartDate").ToString)
            Dim tstrLastDate1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastDate1").ToString)
            Dim tstrLastDate2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastDate2").ToString)
            Dim tstrLastDate3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastDate3").ToString)
            Dim tstrLastDate4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastDate4").ToString)
            Dim tstrLastDate5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastDate5").ToString)
            Dim tstrLastPayment1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPayment1").ToString)
            Dim tstrLastPayment2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPayment2").ToString)
            Dim tstrLastPayment3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPayment3").ToString)
            Dim tstrLastPayment4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPayment4").ToString)
            Dim tstrLastPayment5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPayment5").ToString)
            Dim tstrLastRebate1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRebate1").ToString)
            Dim tstrLastRebate2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRebate2").ToString)
            Dim tstrLastRebate3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRebate3").ToString)
            Dim tstrLastRebate4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRebate4").ToString)
            Dim tstrLastRebate5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRebate5").ToString)
            Dim tstrLastRecoveryFees1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRecoveryFees1").ToString)
            Dim tstrLastRecoveryFees2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRecoveryFees2").ToString)
            Dim tstrLastRecoveryFees3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRecoveryFees3").ToString)
            Dim tstrLastRecoveryFees4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRecoveryFees4").ToString)
            Dim tstrLastRecoveryFees5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastRecoveryFees5").ToString)
            Dim tstrLastCreditorFees1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCreditorFees1").ToString)
            Dim tstrLastCreditorFees2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCreditorFees2").ToString)
            Dim tstrLastCreditorFees3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCreditorFees3").ToString)
            Dim tstrLastCreditorFees4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCreditorFees4").ToString)
            Dim tstrLastCreditorFees5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCreditorFees5").ToString)
            Dim tstrLastCourtCosts1 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtCosts1").ToString)
            Dim tstrLastCourtCosts2 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtCosts2").ToString)
            Dim tstrLastCourtCosts3 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtCosts3").ToString)
            Dim tstrLastCourtCosts4 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtCosts4").ToString)
            Dim tstrLastCourtCosts5 As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtCosts5").ToString)
            Dim tstrLastInterestOwed As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastInterestOwed").ToString)
            Dim tstrLastPrincipalOwed As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastPrincipalOwed").ToString)
            Dim tstrLastCourtOwed As String = Trim(m_recSelectP.Rows(CurrentRow).Item("LastCourtOwed").ToString)
            Dim tstrSavedPayments As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedPayments").ToString)
            Dim tstrSavedRebates As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedRebates").ToString)
            Dim tstrSavedRecoveryFees As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedRecoveryFees").ToString)
            Dim tstrSavedCreditorFees As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedCreditorFees").ToString)
            Dim tstrSavedCourtCosts As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedCourtCosts").ToString)
            Dim tstrSavedInterest As String = Trim(m_recSelectP.Rows(CurrentRow).Item("SavedInterest").ToString)
            Dim tstrOweTotal As String = Trim(m_recSelectP.Rows(CurrentRow).Item("OweTotal").ToString)
            Dim tstrPaidTotal As String = Trim(m_recSelectP.Rows(CurrentRow).Item("PaidTotal").ToString)
            ' These 42 defaults cover exactly the fields that go through CDec below. PerDiem,
            ' InterestStartDate and the five LastDate values get none, because they are copied as
            ' text or become NULL.
            If tstrCurrentPrincipal = "" Then tstrCurrentPrincipal = "$0.00"
            If tstrCurrentInterest = "" Then tstrCurrentInterest = "$0.00"
            If tstrCurrentRecoveryFees = "" Then tstrCurrentRecoveryFees = "$0.00"
            If tstrCurrentOJCFees = "" Then tstrCurrentOJCFees = "$0.00"
            If tstrCurrentCourtCosts = "" Then tstrCurrentCourtCosts = "$0.00"
            If tstrCurrentBalance = "" Then tstrCurrentBalance = "$0.00"
            If tstrLastPayment1 = "" Then tstrLastPayment1 = "$0.00"
            If tstrLastPayment2 = "" Then tstrLastPayment2 = "$0.00"
            If tstrLastPayment3 = "" Then tstrLastPayment3 = "$0.00"
            If tstrLastPayment4 = "" Then tstrLastPayment4 = "$0.00"
            If tstrLastPayment5 = "" Then tstrLastPayment5 = "$0.00"
            If tstrLastRebate1 = "" Then tstrLastRebate1 = "$0.00"
            If tstrLastRebate2 = "" Then tstrLastRebate2 = "$0.00"
            If tstrLastRebate3 = "" Then tstrLastRebate3 = "$0.00"
            If tstrLastRebate4 = "" Then tstrLastRebate4 = "$0.00"
            If tstrLastRebate5 = "" Then tstrLastRebate5 = "$0.00"
            If tstrLastRecoveryFees1 = "" Then tstrLastRecoveryFees1 = "$0.00"
            If tstrLastRecoveryFees2 = "" Then tstrLastRecoveryFees2 = "$0.00"
            If tstrLastRecoveryFees3 = "" Then tstrLastRecoveryFees3 = "$0.00"
            If tstrLastRecoveryFees4 = "" Then tstrLastRecoveryFees4 = "$0.00"
            If tstrLastRecoveryFees5 = "" Then tstrLastRecoveryFees5 = "$0.00"
            If tstrLastCreditorFees1 = "" Then tstrLastCreditorFees1 = "$0.00"
            If tstrLastCreditorFees2 = "" Then tstrLastCreditorFees2 = "$0.00"
            If tstrLastCreditorFees3 = "" Then tstrLastCreditorFees3 = "$0.00"
            If tstrLastCreditorFees4 = "" Then tstrLastCreditorFees4 = "$0.00"
            If tstrLastCreditorFees5 = "" Then tstrLastCreditorFees5 = "$0.00"
            If tstrLastCourtCosts1 = "" Then tstrLastCourtCosts1 = "$0.00"
            If tstrLastCourtCosts2 = "" Then tstrLastCourtCosts2 = "$0.00"
            If tstrLastCourtCosts3 = "" Then tstrLastCourtCosts3 = "$0.00"
            If tstrLastCourtCosts4 = "" Then tstrLastCourtCosts4 = "$0.00"
            If tstrLastCourtCosts5 = "" Then tstrLastCourtCosts5 = "$0.00"
            If tstrLastInterestOwed = "" Then tstrLastInterestOwed = "$0.00"
            If tstrLastPrincipalOwed = "" Then tstrLastPrincipalOwed = "$0.00"
            If tstrLastCourtOwed = "" Then tstrLastCourtOwed = "$0.00"
            If tstrSavedPayments = "" Then tstrSavedPayments = "$0.00"
            If tstrSavedRebates = "" Then tstrSavedRebates = "$0.00"
            If tstrSavedRecoveryFees = "" Then tstrSavedRecoveryFees = "$0.00"
            If tstrSavedCreditorFees = "" Then tstrSavedCreditorFees = "$0.00"
            If tstrSavedCourtCosts = "" Then tstrSavedCourtCosts = "$0.00"
            If tstrSavedInterest = "" Then tstrSavedInterest = "$0.00"
            If tstrOweTotal = "" Then tstrOweTotal = "$0.00"
            If tstrPaidTotal = "" Then tstrPaidTotal = "$0.00"
            ' Keyed by strAccountNumber from the judgment row, or m_strAccountNumber when the
            ' account has no judgment row, so the judgment step must run before this one.
            strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & SqlText(strAccountNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The old Payment1 row is gone from this point. The INSERT that follows parses 42
            ' amounts, up to 5 dates and 16 label texts. Any of these that cannot be converted
            ' throws before the new row is written.
            WriteDataW()
            ' 67 columns, matched by position. The first 51 values come from the source row, and
            ' the last 16 come from this form.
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
            ' Value 1 of 67 is strAccountNumber, which is the judgment row's AccountNumber when
            ' the judgment step found a row.
            strSQL = strSQL & "'" & SqlText(strAccountNumber) & "'"
            ' The six Current values are stored as currency text, for example "$150.00" for 150
            ' under en-US, unlike most Last and Saved amounts further down.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentPrincipal)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentInterest)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentRecoveryFees)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentOJCFees)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentCourtCosts)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrCurrentBalance)) & "'"
            ' PerDiem and InterestStartDate are copied as the source text, with no conversion.
            strSQL = strSQL & ", '" & SqlText(tstrPerDiem) & "'"
            strSQL = strSQL & ", '" & SqlText(tstrStartDate) & "'"
            ' CDate parses the text, and the concatenation writes the date back in the current
            ' culture's format. A blank value becomes NULL, and text that cannot be parsed throws.
            If tstrLastDate1 > "" Then
                strSQL = strSQL & ", '" & CDate(tstrLastDate1) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If tstrLastDate2 > "" Then
                strSQL = strSQL & ", '" & CDate(tstrLastDate2) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If tstrLastDate3 > "" Then
                strSQL = strSQL & ", '" & CDate(tstrLastDate3) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If tstrLastDate4 > "" Then
                strSQL = strSQL & ", '" & CDate(tstrLastDate4) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If tstrLastDate5 > "" Then
                strSQL = strSQL & ", '" & CDate(tstrLastDate5) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            ' These Last* and Saved* amounts are plain decimals turned back into text, with no
            ' currency symbol or rounding, so 25.5 is stored as "25.5". In this block only
            ' LastCourtOwed, OweTotal and PaidTotal go through FormatCurrency. A blank value was
            ' set to "$0.00" above.
            strSQL = strSQL & ", '" & CDec(tstrLastPayment1) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastPayment2) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastPayment3) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastPayment4) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastPayment5) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRebate1) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRebate2) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRebate3) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRebate4) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRebate5) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRecoveryFees1) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRecoveryFees2) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRecoveryFees3) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRecoveryFees4) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastRecoveryFees5) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCreditorFees1) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCreditorFees2) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCreditorFees3) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCreditorFees4) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCreditorFees5) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCourtCosts1) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCourtCosts2) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCourtCosts3) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCourtCosts4) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastCourtCosts5) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastInterestOwed) & "'"
            strSQL = strSQL & ", '" & CDec(tstrLastPrincipalOwed) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrLastCourtOwed)) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedPayments) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedRebates) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedRecoveryFees) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedCreditorFees) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedCourtCosts) & "'"
            strSQL = strSQL & ", '" & CDec(tstrSavedInterest) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrOweTotal)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(tstrPaidTotal)) & "'"
            ' OnlineID is value 51, between PaidTotal and GrossInterest. It is not the last value,
            ' as it is in the Creditors and Judgment inserts, and the column list puts it at the
            ' same place.
            strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            ' These 16 values are the totals shown on this form, not fields of the source row.
            ' Each label must hold text that CDec accepts when this runs. GrossInterest takes
            ' lblTotalInterest, and each of the others takes the label with its own name.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalInterest.Text)) & "'"
            ' Each label's text is parsed with CDec and formatted again, so a label showing 1234.5
            ' is stored as "$1,234.50" under en-US.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblInterestPaid2Date.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPrincipalPaid2Date.Text)) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalPayments.Text)) & "'"
            ' From here the labels follow the column list in pairs, each plain value followed by
            ' its Adj value: CostsFeesExpenses, CostsExpenses, then the Owed and Paid forms of
            ' each.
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
            ' Closes the VALUES list after value 67. No OnlineID goes here, because it was already
            ' added as value 51.
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()
        End If
    End Sub

End Class
