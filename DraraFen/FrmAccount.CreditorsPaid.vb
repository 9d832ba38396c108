' Fills two parts of the account form from the database: the list of payments made to creditors
' and the garnishment details. Each query is built as a string in m_strSQL and filtered by an
' account or ID number, by the current database's online ID and by NeedDelete being false or null.
' It is then run by ReadData after m_strWhichRead names the result table the code goes on to read.
' PopulateCreditorsPaid first loads the account's other creditors into numbered slots in
' form-level arrays, then reads the payments newest first, totals them per slot and adds one
' fixed-width line per payment to lstCreditorsPaid. PopulateGarnishment copies one Garnishments
' row into the garnishment controls and then looks up the garnishee's notes.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the creditor slots and the payment list for m_strAccountNumber. Slot numbers start
    ''' at 1 and are shared by the name, ID, record ID, percentage, owe total and payment arrays, so
    ''' index n in each array describes the same creditor, and m_shoCPCount is the highest slot in
    ''' use.
    ''' </summary>
    Private Sub PopulateCreditorsPaid()

        ' ***************************************************************************************
        ' CREDITOR'S PAID
        ' ***************************************************************************************

        Cursor.Current = Cursors.WaitCursor

        Dim Payment As Decimal
        Dim m_strCreditorID As String = ""
        Dim m_strCPCreditorName1 As String
        Dim m_strName As String
        Dim m_shoS As Short
        Dim m_shoN As Short

        Dim m_strLocalMonth As String
        Dim m_strLocalDay As String
        Dim m_strDateValue As String
        Dim m_shoI As Short

        Dim m_strPaymentMemo As String = ""
        Dim m_strPercentPrincipal As String = ""
        Dim m_strPercentCreditorFees As String = ""
        Dim m_strPercentCourtCosts As String = ""
        Dim m_strOweTotal As String = ""
        Dim m_strCreditorsPaidDesc As String
        Dim m_strRecordID As String

        ' *************************************
        ' CREDITOR'S PAID INITIALIZATION
        ' *************************************
        lstCreditorsPaid.Items.Clear()
        lstCreditorsPaid.Enabled = True
        ' A value of 1 in m_shoIsLockedJ leaves the list filled but disabled.
        If m_shoIsLockedJ = 1 Then lstCreditorsPaid.Enabled = False
        cmdSaveCreditorsPaid.Enabled = True
        ' On every reload Edit and Remove start disabled while Save starts enabled.
        cmdEditCreditorsPaid.Enabled = False
        cmdRemoveCreditorsPaid.Enabled = False
        txtOJCDate.Text = ""
        txtOJCPayment.Text = ""
        txtPaymentMemo.Text = ""
        cboCPPay.Text = ""
        txtCreditorsPaidRecordID.Text = ""
        m_shoCPCount = 0
        ' Slots 0 to 100 are blanked, so the arrays must hold at least 101 entries and the first
        ' query can fill at most 100 slots; slot 0 is never filled below and stays blank.
        For m_shoS = 0 To 100
            m_strCPCreditorID(m_shoS) = ""
            m_strCPRecordID(m_shoS) = ""
            m_strCPCreditorName(m_shoS) = ""
            m_decCPPayments(m_shoS) = 0
        Next m_shoS

        ' *************************************
        ' ACCOUNT JUDGMENT PENDING
        ' *************************************
        m_strSQL = "SELECT OtherCreditors.* FROM OtherCreditors WHERE"
        ' Single quotes are doubled so a value such as A'B becomes A''B inside the SQL literal.
        m_strSQL = m_strSQL & " AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        ' The OnlineID taken from p_strOnlineID(p_shoDataBase) limits each query in this file to
        ' the current database's records.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' Stores the current source line number just before the query runs; it comes from debug
        ' symbols when present and is 0 otherwise.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "OC"
        ReadData()
        ' Each OtherCreditors row becomes one slot, in row order, and the creditor's name comes
        ' from a second lookup in Creditors by IDNUMBER.
        If m_recSelectOC.Rows.Count > 0 Then
            For m_shoS = 0 To m_recSelectOC.Rows.Count - 1
                m_strCreditorID = Trim(m_recSelectOC.Rows(m_shoS).Item("CreditorID").ToString)
                m_strRecordID = Trim(m_recSelectOC.Rows(m_shoS).Item("RecordID").ToString)

                m_strSQL = "SELECT C_CreditorsIDName FROM Creditors WHERE"
                m_strSQL = m_strSQL & " IDNUMBER = '" & Replace(m_strCreditorID, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "C"
                ReadData()
                m_strCPCreditorName1 = ""
                ' A creditor ID with no Creditors row leaves the slot name empty.
                If m_recSelectC.Rows.Count > 0 Then
                    m_strCPCreditorName1 = Trim(m_recSelectC.Rows(0).Item("C_CreditorsIDName").ToString)
                End If

                '  PROCESS VARIABLES FOR DESCRIPTION LINE
                m_shoCPCount = CShort(m_shoCPCount + 1)
                ' The count is raised before use, so the first row fills slot 1.
                m_shoN = m_shoCPCount
                m_strCPCreditorName(m_shoN) = m_strCPCreditorName1
                m_strCPCreditorID(m_shoN) = m_strCreditorID
                m_strCPRecordID(m_shoN) = m_strRecordID

                m_strPercentPrincipal = Trim(m_recSelectOC.Rows(m_shoS).Item("PercentPrincipal").ToString)
                m_strPercentCreditorFees = Trim(m_recSelectOC.Rows(m_shoS).Item("PercentCreditorFees").ToString)
                m_strPercentCourtCosts = Trim(m_recSelectOC.Rows(m_shoS).Item("PercentCourtCosts").ToString)
                m_strOweTotal = Trim(m_recSelectOC.Rows(m_shoS).Item("OweTotal").ToString)

                ' Blank columns default to 0 so Val and the division below always get a number.
                If m_strPercentPrincipal = "" Then m_strPercentPrincipal = "0"
                If m_strPercentCreditorFees = "" Then m_strPercentCreditorFees = "0"
                If m_strPercentCourtCosts = "" Then m_strPercentCourtCosts = "0"
                If m_strOweTotal = "" Then m_strOweTotal = "0"

                ' Percentages are stored as fractions: a PercentPrincipal of 12.5 gives 12.5 / 100
                ' = 0.125. Val reads only the leading number, so 12.5% also gives 12.5 and
                ' non-numeric text gives 0.
                m_decPercentPrincipal(m_shoN) = CDec(Val(m_strPercentPrincipal) / 100)
                m_decPercentCreditorFees(m_shoN) = CDec(Val(m_strPercentCreditorFees) / 100)
                m_decPercentCourtCosts(m_shoN) = CDec(Val(m_strPercentCourtCosts) / 100)
                m_decCPOweTotal(m_shoN) = CDec(Val(m_strOweTotal))

            Next m_shoS
        End If

        '  need to pass these to module level variables
        If m_shoCPCount > 0 Then

            ' After the loop the string variables still hold the last OtherCreditors row. This
            ' pass copies that row's percentages and owe total into every slot whose creditor ID
            ' equals the last creditor ID read, while the other slots keep their own values.
            For m_shoI = 1 To m_shoCPCount
                If m_strCPCreditorID(m_shoI) = m_strCreditorID Then
                    m_decPercentPrincipal(m_shoI) = CDec(Val(m_strPercentPrincipal) / 100)
                    m_decPercentCreditorFees(m_shoI) = CDec(Val(m_strPercentCreditorFees) / 100)
                    m_decPercentCourtCosts(m_shoI) = CDec(Val(m_strPercentCourtCosts) / 100)
                    m_decCPOweTotal(m_shoI) = CDec(Val(m_strOweTotal))
                End If
            Next m_shoI
        End If

        '  *****************************************
        '  END OF VARIABLE CREDITOR'S PAID
        '  *****************************************

        ' *************************************
        ' CREDITOR'S PAID
        ' *************************************
        m_strSQL = "SELECT CreditorsPaid.* FROM CreditorsPaid WHERE"
        m_strSQL = m_strSQL & " AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Newest payments come first, so the list shows them in descending date order.
        m_strSQL = m_strSQL & " ORDER BY PaymentDate Desc;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The payment query reuses the OC result table, so the creditor rows read above are
        ' replaced; everything needed from them must already be in the slot arrays.
        m_strWhichRead = "OC"
        ReadData()

        If m_recSelectOC.Rows.Count > 0 Then
            For m_shoS = 0 To m_recSelectOC.Rows.Count - 1

                m_strCreditorID = Trim(m_recSelectOC.Rows(m_shoS).Item("CreditorID").ToString)
                m_strRecordID = Trim(m_recSelectOC.Rows(m_shoS).Item("RecordID").ToString)

                ' PaymentAmount must convert with CDec; an empty or non-numeric value makes the
                ' conversion throw.
                Payment = CDec(Trim(m_recSelectOC.Rows(m_shoS).Item("PaymentAmount").ToString))
                m_strPaymentMemo = Trim(m_recSelectOC.Rows(m_shoS).Item("PaymentMemo").ToString)

                ' A blank PaymentDate shows as 2000/01/01.
                m_strDateValue = "1/1/2000"
                m_strName = Trim(m_recSelectOC.Rows(m_shoS).Item("PaymentDate").ToString)
                If m_strName > "" Then m_strDateValue = CStr(CDate(m_strName))
                ' The date is rebuilt as year/month/day with a two-digit month and day. For
                ' example, 3/7/2024 loses its last five characters to give 3/7, the slash is at
                ' position 2, the month becomes 03 and the day 07, and the result is 2024/03/07.
                ' This relies on CStr of the date giving month/day/four-digit year with no time
                ' part.
                m_strName = Microsoft.VisualBasic.Left(m_strDateValue, Len(m_strDateValue) - 5)
                m_shoI = CShort(InStr(m_strName, "/"))
                m_strLocalMonth = "0" & Microsoft.VisualBasic.Left(m_strName, m_shoI - 1)
                m_strLocalMonth = Microsoft.VisualBasic.Right(m_strLocalMonth, 2)
                m_strLocalDay = "0" & Microsoft.VisualBasic.Right(m_strName, Len(m_strName) - m_shoI)
                m_strLocalDay = Microsoft.VisualBasic.Right(m_strLocalDay, 2)
                m_strDateValue = Microsoft.VisualBasic.Right(m_strDateValue, 4) & "/" & m_strLocalMonth & "/" & m_strLocalDay
                ' m_shoN stays 0 when no slot holds this creditor ID; slot 0 then collects the
                ' payment and supplies a blank name.
                m_shoN = 0
                If m_shoCPCount > 0 Then
                    For m_shoI = 1 To m_shoCPCount
                        If m_strCPCreditorID(m_shoI) = m_strCreditorID Then m_shoN = m_shoI
                        ' The same scan records the slot of m_strCreditor1ID in
                        ' m_shoCreditor1Number; if no slot matches, that value is left as it was.
                        If m_strCPCreditorID(m_shoI) = m_strCreditor1ID Then m_shoCreditor1Number = m_shoI
                    Next m_shoI
                End If

                '  TEXT VARIABLES FOR DESCRIPTION LINE
                m_strCPCreditorName1 = m_strCPCreditorName(m_shoN)
                ' For the creditor in m_strCreditor1ID, the name shown comes from
                ' txtC_CreditorsIDName1 rather than from the Creditors lookup.
                If m_strCreditorID = m_strCreditor1ID Then m_strCPCreditorName1 = Trim(txtC_CreditorsIDName1.Text)


                ' Payments add up per slot, so m_decCPPayments(n) ends as the total of all listed
                ' payments for the creditor in slot n.
                m_decCPPayments(m_shoN) = m_decCPPayments(m_shoN) + Payment

                '  MAKE SURE DESCRIPTION LINES UP
                m_strCreditorsPaidDesc = m_strDateValue & Space(10)
                ' Each part is padded with spaces and then cut with Left, which gives fixed
                ' columns: the date fills columns 0 to 9, the name starts at 15 and is cut to 25
                ' characters, the amount starts at 45 and is cut to 10, and the memo starts at 60
                ' and is cut to 40. Longer names, amounts or memos are truncated.
                m_strCreditorsPaidDesc = Microsoft.VisualBasic.Left(m_strCreditorsPaidDesc, 10) & Space(5)
                m_strCreditorsPaidDesc = m_strCreditorsPaidDesc & m_strCPCreditorName1 & Space(25)
                m_strCreditorsPaidDesc = Microsoft.VisualBasic.Left(m_strCreditorsPaidDesc, 40) & Space(5)
                m_strCreditorsPaidDesc = m_strCreditorsPaidDesc & FormatCurrency(Payment) & Space(10)
                m_strCreditorsPaidDesc = Microsoft.VisualBasic.Left(m_strCreditorsPaidDesc, 55) & Space(5)
                m_strCreditorsPaidDesc = m_strCreditorsPaidDesc & m_strPaymentMemo & Space(40)
                m_strCreditorsPaidDesc = Microsoft.VisualBasic.Left(m_strCreditorsPaidDesc, 100) & Space(5)
                ' The RecordID is appended after 105 spaces of padding and a # sign, so it sits
                ' well past the visible columns and follows the only # the code adds.
                m_strCreditorsPaidDesc = m_strCreditorsPaidDesc & Space(100) & "#" & m_strRecordID

                lstCreditorsPaid.Items.Add(m_strCreditorsPaidDesc)

            Next m_shoS

        End If

    End Sub

    ''' <summary>
    ''' Loads the garnishment whose IdNumber is in txtGarnishmentID into the form, calls
    ''' ClearGarnishment when none matches, and then fetches the linked garnishee's notes. Only row
    ''' 0 of the result is used.
    ''' </summary>
    Private Sub PopulateGarnishment()

        '  one record today, but could be more than one in the future
        Dim m_strHold As String

        ' *************************************
        ' MISCELLANEOUS INITIALIZATION
        ' *************************************

        Cursor.Current = Cursors.WaitCursor

        Dim IdNumber As String = ""

        ' *************************************
        ' GET GARNISHMENT - ONLY NO CALLERS
        ' *************************************
        m_strSQL = "SELECT Garnishments.* FROM Garnishments WHERE IdNumber = "
        m_strSQL = m_strSQL & "'" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            '  There is a record in the Garnishments Database

            chkGarnishmentMarkedPrint.Checked = False
            ' Checkboxes are set to false first and turned on only when the column text is TRUE in
            ' any case, so a null or false column leaves them unchecked.
            chkGarnishmentMarked.Checked = False
            m_strHold = Trim(m_recSelect1.Rows(0).Item("Marked").ToString)
            If UCase(m_strHold) = "TRUE" Then
                chkGarnishmentMarked.Checked = True
                chkGarnishmentMarkedPrint.Checked = True
            End If

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorName1").ToString)
            ' Text fields are assigned only when the column is not blank; a blank column leaves
            ' whatever the control already holds.
            If m_strHold > "" Then cboDebtorName1.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorName2").ToString)
            If m_strHold > "" Then cboDebtorName2.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorName3").ToString)
            If m_strHold > "" Then cboDebtorName3.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorName4").ToString)
            If m_strHold > "" Then cboDebtorName4.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorAddress1").ToString)
            If m_strHold > "" Then txtDebtorAddress1.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorAddress2").ToString)
            If m_strHold > "" Then txtDebtorAddress2.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorAddress3").ToString)
            If m_strHold > "" Then txtDebtorAddress3.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorAddress4").ToString)
            If m_strHold > "" Then txtDebtorAddress4.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorSSN1").ToString)
            If m_strHold > "" Then
                txtDebtorSSN1.Text = m_strHold
                txtLast4SSN1.Text = ""
                ' The last-four box takes the final four characters, and a value of three
                ' characters or fewer leaves it blank.
                If Len(m_strHold) > 3 Then txtLast4SSN1.Text = Microsoft.VisualBasic.Right(m_strHold, 4)
            End If
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorSSN2").ToString)
            If m_strHold > "" Then
                txtDebtorSSN2.Text = m_strHold
                txtLast4SSN2.Text = ""
                If Len(m_strHold) > 3 Then txtLast4SSN2.Text = Microsoft.VisualBasic.Right(m_strHold, 4)
            End If
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorSSN3").ToString)
            If m_strHold > "" Then
                txtDebtorSSN3.Text = m_strHold
                txtLast4SSN3.Text = ""
                If Len(m_strHold) > 3 Then txtLast4SSN3.Text = Microsoft.VisualBasic.Right(m_strHold, 4)
            End If
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorSSN4").ToString)
            If m_strHold > "" Then
                txtDebtorSSN4.Text = m_strHold
                txtLast4SSN4.Text = ""
                If Len(m_strHold) > 3 Then txtLast4SSN4.Text = Microsoft.VisualBasic.Right(m_strHold, 4)
            End If

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DOB1").ToString)
            If m_strHold > "" Then txtDOB1.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DOB2").ToString)
            If m_strHold > "" Then txtDOB2.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DOB3").ToString)
            If m_strHold > "" Then txtDOB3.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("DOB4").ToString)
            If m_strHold > "" Then txtDOB4.Text = m_strHold

            '   POPULATE TAB PAGES LOWER LEFT
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheeName").ToString)
            If m_strHold > "" Then txtGarnisheeName.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheeContact").ToString)
            If m_strHold > "" Then txtGarnisheeContact.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheeAddress1").ToString)
            If m_strHold > "" Then txtGarnisheeAddress1.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheeAddress2").ToString)
            If m_strHold > "" Then txtGarnisheeAddress2.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheePhone").ToString)
            If m_strHold > "" Then txtGarnisheePhone.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnishmentCounty").ToString)
            If m_strHold > "" Then txtGarnishmentCounty.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorID1").ToString)
            If m_strHold > "" Then txtDebtorID1.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorID2").ToString)
            If m_strHold > "" Then txtDebtorID2.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorID3").ToString)
            If m_strHold > "" Then txtDebtorID3.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("DebtorID4").ToString)
            If m_strHold > "" Then txtDebtorID4.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("Type").ToString)
            ' Type must match Wage, Bank or Other exactly, including case; any other value leaves
            ' the radio buttons as they are.
            If m_strHold = "Wage" Then rdoWage.Checked = True
            If m_strHold = "Bank" Then rdoBank.Checked = True
            If m_strHold = "Other" Then rdoOther.Checked = True

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnishmentDescription").ToString)
            If m_strHold > "" Then txtGarnishmentDescription.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnNotes").ToString)
            If m_strHold > "" Then TxtGarnNotes.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("AttorneyDate").ToString)
            ' Dates are parsed and rewritten with CStr, so they show in the current culture's date
            ' format, and text that CDate cannot parse throws.
            If m_strHold > "" Then txtAttorneyDate.Text = CStr(CDate(m_strHold))

            m_strHold = Trim(m_recSelect1.Rows(0).Item("StartDate").ToString)
            If m_strHold > "" Then txtStartDate.Text = CStr(CDate(m_strHold))

            m_strHold = Trim(m_recSelect1.Rows(0).Item("EndDate").ToString)
            If m_strHold > "" Then txtEndDate.Text = CStr(CDate(m_strHold))

            m_strHold = Trim(m_recSelect1.Rows(0).Item("ServeDate").ToString)
            If m_strHold > "" Then txtServeDate.Text = CStr(CDate(m_strHold))

            m_strHold = Trim(m_recSelect1.Rows(0).Item("LastContact").ToString)
            If m_strHold > "" Then txtLastContact.Text = CStr(CDate(m_strHold))

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnishmentNote").ToString)
            If m_strHold > "" Then txtGarnishmentNote.Text = m_strHold

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther1").ToString)
            If m_strHold > "" Then txtGarnOther1.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther2").ToString)
            If m_strHold > "" Then txtGarnOther2.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther3").ToString)
            If m_strHold > "" Then txtGarnOther3.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther4").ToString)
            If m_strHold > "" Then txtGarnOther4.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther5").ToString)
            If m_strHold > "" Then txtGarnOther5.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther6").ToString)
            If m_strHold > "" Then txtGarnOther6.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther7").ToString)
            If m_strHold > "" Then txtGarnOther7.Text = m_strHold
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnOther8").ToString)
            If m_strHold > "" Then txtGarnOther8.Text = m_strHold

            chkAnswerReceived.Checked = False
            m_strHold = Trim(m_recSelect1.Rows(0).Item("AnswerReceived").ToString)
            If UCase(m_strHold) = "TRUE" Then chkAnswerReceived.Checked = True

            chkActiveGarnishment.Checked = False
            m_strHold = Trim(m_recSelect1.Rows(0).Item("ActiveGarnishment").ToString)
            If UCase(m_strHold) = "TRUE" Then chkActiveGarnishment.Checked = True

            chkGarnDoSearch.Checked = False
            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnDoSearch").ToString)
            If UCase(m_strHold) = "TRUE" Then chkGarnDoSearch.Checked = True

            chkShowCause.Checked = False
            m_strHold = Trim(m_recSelect1.Rows(0).Item("ShowCause").ToString)
            If UCase(m_strHold) = "TRUE" Then chkShowCause.Checked = True

            m_strHold = Trim(m_recSelect1.Rows(0).Item("GarnisheeIdNumber").ToString)
            If m_strHold > "" Then
                txtGarnisheeID.Text = m_strHold
                ' IdNumber stays empty unless the row names a garnishee, and that decides whether
                ' the notes lookup below runs.
                IdNumber = m_strHold
            End If

            '  garnishee note populated down below
        Else
            '  there are no garnishments in the file, put blanks in the fields
            ClearGarnishment()
        End If

        ' These lines run on both branches: the garnishee notes box is cleared and both notes
        ' boxes are made read-only.
        TxtGarnisheeNotes.Text = ""
        TxtGarnNotes.ReadOnly = True
        TxtGarnisheeNotes.ReadOnly = True

        ' The notes come from Garnishees by the garnishee's ID, read into m_recSelectGarn; when
        ' nothing matches, the box stays empty.
        If IdNumber > "" Then
            m_strSQL = "SELECT Notes FROM Garnishees"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(IdNumber, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "Garn"
            ReadData()
            If m_recSelectGarn.Rows.Count > 0 Then
                TxtGarnisheeNotes.Text = Trim(m_recSelectGarn.Rows(0).Item("Notes").ToString)
            End If
        End If

        ' Set to 0 only after all controls are filled, so the flag starts each load at 0 whatever
        ' filling the controls did to it.
        m_shoGarnishmentChanged = 0
        ' Restores the wait cursor set at the start of this method.
        Cursor.Current = Cursors.Default

    End Sub

End Class
