' Copies one account's Payment1 values and undeleted LetterTable rows into the store reached
' through ReadDataW and WriteDataW, and holds the retry logic that opens the form's database
' connections. Populate4Query drives the copy through form-level state: SQL text is built in
' m_strSQL, m_strWhichRead is set before each read, source rows are read from m_recSelectP and the
' target probe from m_recSelectPrint. CheckLetterTable and QuoteText double apostrophes so text
' can sit inside quoted SQL literals. In the letter INSERT the form-level fields go through
' CheckLetterTable and the locals through QuoteText, so no value is doubled twice. Each
' GetConnection routine reopens a closed or broken connection, retries silently nine times, then
' asks the user whether to keep trying or close the form.
Imports System.Math
Imports System.Windows.Forms
Imports System.Media
Imports Microsoft.Office.Interop

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two passes that share m_strSQL, m_strWhichRead and m_recSelectP: the first writes the
    ''' account's LastDate2 and LastPayment2 into the target Payment1, the second inserts every
    ''' undeleted letter row for the account. The second pass only writes when the target
    ''' LetterTable has no row for the account and OnlineID, so calling again after its rows have
    ''' been written skips that pass.
    ''' </summary>
    Private Sub Populate4Query()
        Dim lngCountRecords As Long = 0
        Dim lngCountFields As Long = 0
        Dim strDir As String
        Dim strPayment As String
        Dim strLetterNumber As String
        Dim strType As String
        Dim strPaperType As String
        Dim strIDNumber As String
        Dim strTodayDate As String
        Dim strPrintDate As String
        Dim strDueDate As String
        Dim strAwardDate As String
        Dim strAPR As String
        Dim strAwardAmount As String
        Dim strBalanceDue As String
        Dim strPaymentAmount As String
        Dim strNumberDays As String
        Dim strTagged As String
        Dim strPrintTag As String
        Dim strLetterSettle As String
        Dim strLastDayDate2 As String
        Dim strLastPayment2 As String
        Dim blnPrinting As Boolean
        Dim strCheckDate As String
        Dim strPin As String
        Dim strFirstPayDate As String
        Dim strRegularTerm As String
        Dim strWhichPay As String
        Dim strMessage As String
        Dim strPosted As String
        Dim strTitle As String
        Dim strAttyNumber As String = ""
        Dim strInactiveStatus As String
        Dim strPayment1RecordID As String

        ' QuoteText escapes the account number; the OnlineID entry for the current database index
        ' goes in as it is.
        m_strSQL = "SELECT Payment1.* FROM Payment1"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & QuoteText(m_strAccountNumber) & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"

        ' Stores the source line number of this very statement as text just before each database
        ' call, so m_strErrorLine names the most recent step; StackFrame(True) asks for file
        ' information, and without debug symbols GetFileLineNumber yields 0.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

        ' The rows from this call are read back from m_recSelectP, while the 'Print' setting used
        ' before ReadDataW pairs with m_recSelectPrint.
        m_strWhichRead = "P"

        ReadData()

        ' Nothing is written for an account with no Payment1 row on the source side.
        If m_recSelectP.Rows.Count > 0 Then
            ' The target is probed through LetterTable by account number alone; only an empty
            ' result lets the Payment1 values be written.
            m_strSQL = "SELECT AccountNumber FROM LetterTable"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & QuoteText(m_strAccountNumber) & "';"

            ' Or evaluates both comparisons; either state sends control to GetConnectionW before
            ' the target is used.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

            m_strWhichRead = "Print"

            ReadDataW()

            If m_recSelectPrint.Rows.Count = 0 Then
                ' Only the first source row is used even if the query returned several. An empty
                ' LastPayment2 becomes '0' so CDec gets a number, and an empty LastDate2 is
                ' written as Null.
                strLastDayDate2 = Trim(m_recSelectP.Rows(0).Item("LastDate2").ToString)
                strLastPayment2 = Trim(m_recSelectP.Rows(0).Item("LastPayment2").ToString)
                If strLastPayment2 = "" Then strLastPayment2 = "0"

                ' Update first, insert second: if the target already holds a Payment1 row for this
                ' account and OnlineID the UPDATE overwrites its two columns, otherwise the INSERT
                ' below creates one.
                m_strSQL = "UPDATE Payment1 SET"

                If strLastDayDate2 > "" Then
                    ' CDate parses the text and the result is concatenated back as a string, so
                    ' the literal carries the date in the current culture's format.
                    m_strSQL = m_strSQL & " LastDate2 = '" & CDate(strLastDayDate2) & "'"
                Else
                    m_strSQL = m_strSQL & " LastDate2 = Null"
                End If

                m_strSQL = m_strSQL & ", LastPayment2 = '" & CDec(strLastPayment2) & "'"
                m_strSQL = m_strSQL & " WHERE AccountNumber = '" & QuoteText(m_strAccountNumber) & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"

                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If

                m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

                WriteDataW()

                ' m_lngReturn is read as the outcome of the UPDATE; zero leads to an INSERT with
                ' the same account, values and OnlineID.
                If m_lngReturn = 0 Then
                    m_strSQL = "INSERT INTO Payment1 ("
                    m_strSQL = m_strSQL & "AccountNumber, LastDate2, LastPayment2,"
                    m_strSQL = m_strSQL & " OnlineID"
                    m_strSQL = m_strSQL & ") VALUES ("
                    ' The VALUES entries are matched by position to AccountNumber, LastDate2,
                    ' LastPayment2 and OnlineID in the column list.
                    m_strSQL = m_strSQL & "'" & QuoteText(m_strAccountNumber) & "'"

                    If strLastDayDate2 > "" Then
                        m_strSQL = m_strSQL & ", '" & CDate(strLastDayDate2) & "'"
                    Else
                        m_strSQL = m_strSQL & ", NULL"
                    End If

                    m_strSQL = m_strSQL & ", '" & CDec(strLastPayment2) & "'"
                    m_strSQL = m_strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "');"

                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If

                    m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

                    WriteDataW()

                End If
            End If
        End If

        'LetterTable

        Dim lngC As Long

        ' Second pass: rows flagged NeedDelete are left out, while FALSE and NULL both count as
        ' live. This read replaces the Payment1 rows in m_recSelectP, which are not used after
        ' this point.
        m_strSQL = "SELECT LetterTable.* FROM LetterTable"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & QuoteText(m_strAccountNumber) & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"

        m_strWhichRead = "P"

        m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

        ReadData()

        If m_recSelectP.Rows.Count > 0 Then
            ' Unlike the first probe, this one also filters on OnlineID, so target rows under
            ' another OnlineID do not block the copy.
            m_strSQL = "SELECT AccountNumber FROM LetterTable WHERE"
            m_strSQL = m_strSQL & " AccountNumber = '" & QuoteText(m_strAccountNumber) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

            m_strWhichRead = "Print"

            ReadDataW()

            ' Any existing target row for the account and OnlineID skips the whole loop, so rows
            ' are never added one by one to an account already present.
            If m_recSelectPrint.Rows.Count = 0 Then

                ' Each source row becomes one INSERT; fields that CheckLetterTable escapes are
                ' loaded into form-level m_str fields, the rest stay in locals.
                For lngC = 0 To m_recSelectP.Rows.Count - 1

                    strLetterNumber = Trim(m_recSelectP.Rows(lngC).Item("LetterNumber").ToString)

                    strType = Trim(m_recSelectP.Rows(lngC).Item("Type").ToString)
                    strPaperType = Trim(m_recSelectP.Rows(lngC).Item("PaperType").ToString)
                    ' CaseNumber, the names, the address and the court fields are held in
                    ' form-level fields because CheckLetterTable edits them in place.
                    m_strCaseNumber = Trim(m_recSelectP.Rows(lngC).Item("CaseNumber").ToString)
                    strIDNumber = Trim(m_recSelectP.Rows(lngC).Item("IDNumber").ToString)
                    strTodayDate = Trim(m_recSelectP.Rows(lngC).Item("TodayDate").ToString)
                    strPrintDate = Trim(m_recSelectP.Rows(lngC).Item("PrintDate").ToString)
                    strDueDate = Trim(m_recSelectP.Rows(lngC).Item("DueDate").ToString)
                    m_strMailingName = Trim(m_recSelectP.Rows(lngC).Item("MailingName").ToString)
                    m_strMailingName2 = Trim(m_recSelectP.Rows(lngC).Item("MailingName2").ToString)
                    m_strAddress = Trim(m_recSelectP.Rows(lngC).Item("Address").ToString)
                    m_strAddress2 = Trim(m_recSelectP.Rows(lngC).Item("Address2").ToString)
                    m_strCity = Trim(m_recSelectP.Rows(lngC).Item("City").ToString)
                    m_strState = Trim(m_recSelectP.Rows(lngC).Item("State").ToString)
                    m_strZip = Trim(m_recSelectP.Rows(lngC).Item("Zip").ToString)

                    m_strCreditorName = Trim(m_recSelectP.Rows(lngC).Item("CreditorName").ToString)
                    m_strJCAgreementName = Trim(m_recSelectP.Rows(lngC).Item("JCAgreementName").ToString)
                    m_strDebtorName = Trim(m_recSelectP.Rows(lngC).Item("DebtorName").ToString)
                    strAwardAmount = Trim(m_recSelectP.Rows(lngC).Item("AwardAmount").ToString)
                    strAwardDate = Trim(m_recSelectP.Rows(lngC).Item("AwardDate").ToString)
                    m_strCourt = Trim(m_recSelectP.Rows(lngC).Item("Court").ToString)
                    m_strCourtAddress = Trim(m_recSelectP.Rows(lngC).Item("CourtAddress").ToString)
                    m_strCounty = Trim(m_recSelectP.Rows(lngC).Item("County").ToString)
                    m_strCourtState = Trim(m_recSelectP.Rows(lngC).Item("CourtState").ToString)
                    strAPR = Trim(m_recSelectP.Rows(lngC).Item("APR").ToString)

                    strBalanceDue = Trim(m_recSelectP.Rows(lngC).Item("BalanceDue").ToString)
                    strPaymentAmount = Trim(m_recSelectP.Rows(lngC).Item("PaymentAmount").ToString)
                    strNumberDays = Trim(m_recSelectP.Rows(lngC).Item("NumberDays").ToString)
                    ' A missing NumberDays is stored as '999' instead of an empty string.
                    If strNumberDays = "" Then strNumberDays = "999"
                    strTagged = Trim(m_recSelectP.Rows(lngC).Item("Tagged").ToString)
                    strPrintTag = Trim(m_recSelectP.Rows(lngC).Item("PrintTag").ToString)
                    strLetterSettle = Trim(m_recSelectP.Rows(lngC).Item("LetterSettle").ToString)
                    m_strNotes = Trim(m_recSelectP.Rows(lngC).Item("Notes").ToString)

                    ' Must run once per row, after every form-level field for the row is loaded
                    ' and before the INSERT text is built; a second call would double apostrophes
                    ' again, turning O'Neil first into O''Neil and then into O''''Neil.
                    CheckLetterTable()

                    ' The column list and the VALUES list are matched by position, 34 entries
                    ' each; adding a column means adding its value at the same place.
                    m_strSQL = "INSERT INTO LetterTable ("
                    m_strSQL = m_strSQL & "AccountNumber, LetterNumber, Type, PaperType, CaseNumber,"
                    m_strSQL = m_strSQL & " IDNumber, TodayDate, PrintDate, DueDate, MailingName,"
                    m_strSQL = m_strSQL & " MailingName2, Address, Address2, City, State, Zip,"
                    m_strSQL = m_strSQL & " CreditorName, JCAgreementName, DebtorName, AwardAmount,"
                    m_strSQL = m_strSQL & " Court, CourtAddress, County, CourtState, APR,"
                    m_strSQL = m_strSQL & " BalanceDue, PaymentAmount, NumberDays, Tagged, PrintTag,"
                    m_strSQL = m_strSQL & " OnlineID, AwardDate, LetterSettle, Notes"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & QuoteText(m_strAccountNumber) & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strLetterNumber) & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strType) & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strPaperType) & "'"
                    ' Concatenated without QuoteText because CheckLetterTable has already doubled
                    ' its apostrophes; the same holds for every m_str field in this statement.
                    m_strSQL = m_strSQL & ", '" & m_strCaseNumber & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strIDNumber) & "'"

                    ' Empty dates become SQL NULL; non-empty ones go through CDate, so text that
                    ' is not a date raises an error here, before any SQL is sent.
                    If strTodayDate > "" Then
                        m_strSQL = m_strSQL & ", '" & CDate(strTodayDate) & "'"
                    Else
                        m_strSQL = m_strSQL & ", NULL"
                    End If

                    If strPrintDate > "" Then
                        m_strSQL = m_strSQL & ", '" & CDate(strPrintDate) & "'"
                    Else
                        m_strSQL = m_strSQL & ", NULL"
                    End If

                    If strDueDate > "" Then
                        m_strSQL = m_strSQL & ", '" & CDate(strDueDate) & "'"
                    Else
                        m_strSQL = m_strSQL & ", NULL"
                    End If

                    m_strSQL = m_strSQL & ", '" & m_strMailingName & "'"
                    m_strSQL = m_strSQL & ", '" & m_strMailingName2 & "'"
                    m_strSQL = m_strSQL & ", '" & m_strAddress & "'"
                    m_strSQL = m_strSQL & ", '" & m_strAddress2 & "'"
                    m_strSQL = m_strSQL & ", '" & m_strCity & "'"
                    m_strSQL = m_strSQL & ", '" & m_strState & "'"
                    m_strSQL = m_strSQL & ", '" & m_strZip & "'"
                    m_strSQL = m_strSQL & ", '" & m_strCreditorName & "'"
                    m_strSQL = m_strSQL & ", '" & m_strJCAgreementName & "'"
                    m_strSQL = m_strSQL & ", '" & m_strDebtorName & "'"

                    ' Empty money fields are written as '0' rather than NULL; non-empty ones pass
                    ' through CDec, which raises an error on non-numeric text.
                    If strAwardAmount > "" Then
                        m_strSQL = m_strSQL & ", '" & CDec(strAwardAmount) & "'"
                    Else
                        m_strSQL = m_strSQL & ", '0'"
                    End If

                    m_strSQL = m_strSQL & ", '" & m_strCourt & "'"
                    m_strSQL = m_strSQL & ", '" & m_strCourtAddress & "'"
                    m_strSQL = m_strSQL & ", '" & m_strCounty & "'"
                    m_strSQL = m_strSQL & ", '" & m_strCourtState & "'"
                    ' APR stays text with a '0' default; it is not converted with CDec like the
                    ' amounts.
                    If strAPR = "" Then strAPR = "0"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strAPR) & "'"

                    If strBalanceDue > "" Then
                        m_strSQL = m_strSQL & ", '" & CDec(strBalanceDue) & "'"
                    Else
                        m_strSQL = m_strSQL & ", '0'"
                    End If


                    If strPaymentAmount > "" Then
                        m_strSQL = m_strSQL & ", '" & CDec(strPaymentAmount) & "'"
                    Else
                        m_strSQL = m_strSQL & ", '0'"
                    End If

                    m_strSQL = m_strSQL & ", '" & QuoteText(strNumberDays) & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strTagged) & "'"
                    m_strSQL = m_strSQL & ", '" & QuoteText(strPrintTag) & "'"

                    m_strSQL = m_strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"

                    ' AwardDate, unlike the other dates, is copied as its trimmed text without
                    ' CDate, and an empty value is written as '' rather than NULL.
                    m_strSQL = m_strSQL & ", '" & QuoteText(strAwardDate) & "'"

                    m_strSQL = m_strSQL & ", '" & QuoteText(strLetterSettle) & "'"
                    m_strSQL = m_strSQL & ", '" & m_strNotes & "'"
                    m_strSQL = m_strSQL & ");"

                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If

                    m_strErrorLine = (New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString)

                    ' The connection check is repeated for each row, so a connection lost during
                    ' the loop is reopened before the next INSERT.
                    WriteDataW()
                Next lngC

            End If

        End If

    End Sub

    ''' <summary>
    ''' Doubles every apostrophe in the sixteen form-level text fields that Populate4Query
    ''' concatenates into its INSERT unescaped, giving the same result as QuoteText; CreditorName
    ''' O'Neil, for example, becomes O''Neil. A field is rebuilt only when InStr finds an
    ''' apostrophe, so empty strings and strings without one are left untouched.
    ''' </summary>
    Private Sub CheckLetterTable()
        Dim strOld As String
        Dim strNew As String
        Dim strHold As String
        Dim lngC As Long

        strOld = m_strNotes
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            ' Mid is 1-based, so the loop walks positions 1 to Len; each apostrophe is emitted
            ' twice, every other character once.
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strNotes = strNew
        End If

        ' The remaining blocks repeat the same scan and rebuild for one field each, writing the
        ' result back into that field.
        strOld = m_strCaseNumber
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCaseNumber = strNew
        End If

        strOld = m_strMailingName
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strMailingName = strNew
        End If

        strOld = m_strMailingName2
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strMailingName2 = strNew
        End If

        strOld = m_strAddress
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strAddress = strNew
        End If

        strOld = m_strAddress2
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strAddress2 = strNew
        End If

        strOld = m_strCity
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCity = strNew
        End If

        strOld = m_strState
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strState = strNew
        End If

        strOld = m_strZip
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strZip = strNew
        End If

        strOld = m_strCreditorName
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCreditorName = strNew
        End If

        strOld = m_strJCAgreementName
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strJCAgreementName = strNew
        End If

        strOld = m_strDebtorName
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strDebtorName = strNew
        End If

        strOld = m_strCourt
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCourt = strNew
        End If

        strOld = m_strCourtAddress
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCourtAddress = strNew
        End If

        strOld = m_strCounty
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCounty = strNew
        End If

        strOld = m_strCourtState
        If InStr(strOld, "'") > 0 Then
            strNew = ""
            For lngC = 1 To Len(strOld)
                strHold = Mid(strOld, lngC, 1)
                If strHold = "'" Then
                    strNew = strNew & "'"
                End If
                strNew = strNew & strHold
            Next lngC
            m_strCourtState = strNew
        End If

    End Sub

    ''' <summary>
    ''' Used for values that are not run through CheckLetterTable; Replace doubles each apostrophe,
    ''' so It's becomes It''s, which a quoted SQL literal reads back as It's.
    ''' </summary>
    Private Function QuoteText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Closes m_Connection first if it is broken so the Open that follows can run; an already open
    ''' connection is left as it is, and the call then only restores the default cursor.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo L0
        ' Static keeps the failure count between calls on the same form instance; a successful
        ' open sets it back to 0.
        Static sintReconnect As Short

        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        sintReconnect = 0
        Exit Sub

L0:

        ' Resume re-runs the statement that raised the error, so failures 1 to 9 retry the Close
        ' or Open at once with no message, and the tenth reaches the prompt.
        sintReconnect += 1
        If sintReconnect < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMessage As String
        Dim strTitle As String
        Dim intMsg As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        ' The count is not reset on Yes, so after the tenth failure every further failure prompts
        ' again instead of retrying nine more times.
        intMsg = MsgBox(strMessage, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strTitle)

        If intMsg = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            ' After Me.Close the routine falls through to End Sub and returns to its caller.
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same reconnect pattern as GetConnection, applied to m_ConnectionDB1 with its own static
    ''' counter; unlike GetConnection it does not reset the cursor after a successful open, and a No
    ''' answer reports that an internet connection is needed.
    ''' </summary>
    Private Sub GetConnectionDB1()
        On Error GoTo L0
        Static sintReconnect As Short

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        sintReconnect = 0
        Exit Sub

L0:

        sintReconnect += 1
        If sintReconnect < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMessage As String
        Dim strTitle As String
        Dim intMsg As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intMsg = MsgBox(strMessage, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strTitle)

        If intMsg = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same steps as GetConnectionDB1, working on m_ConnectionDB2 with a separate failure count.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo L0
        Static sintReconnect As Short

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        sintReconnect = 0
        Exit Sub

L0:

        sintReconnect += 1
        If sintReconnect < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMessage As String
        Dim strTitle As String
        Dim intMsg As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intMsg = MsgBox(strMessage, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strTitle)

        If intMsg = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same steps as GetConnectionDB1, working on m_ConnectionDB3 with a separate failure count.
    ''' </summary>
    Private Sub GetConnectionDB3()
        On Error GoTo L0
        Static sintReconnect As Short

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        sintReconnect = 0
        Exit Sub

L0:

        ' Each routine's Static counter is separate, so failures on m_ConnectionDB3 do not count
        ' toward the prompts for the other connections.
        sintReconnect += 1
        If sintReconnect < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMessage As String
        Dim strTitle As String
        Dim intMsg As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intMsg = MsgBox(strMessage, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strTitle)

        If intMsg = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            Me.Close()
        Else
            ' On Yes the wait cursor is shown and Resume retries the statement that failed.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

End Class
