' Saves the second debtor's letter schedule from this form into the DebtorLetters table, then
' rebuilds that debtor's queued letters in LetterTable. Form fields are normalised first: the
' settlement amount is worked out, payroll dates are copied from letter dates, and the dates of
' unchecked letters are cleared. The DebtorLetters row is created when the form shows none, every
' live row for the account and debtor is updated, existing LetterTable rows are flagged
' NeedDelete, and one new LetterTable row is inserted for each of the 24 letter slots that has a
' print date. Each record changed or added is re-tagged in DranoRenRI once per online user of the
' current database, and every statement passes through the shared m_strSQL field with
' m_strErrorLine set before each ReadData or WriteData call.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports IWshRuntimeLibrary
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports Word = Microsoft.Office.Interop.Word
Imports System.Data.SqlClient
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Persists debtor 2's letter settings and queue, and must run after the debtor 2 address,
    ''' notes and ID fields (m_strTxtD_*2, m_strTxtNotes2, m_strDebtor2ID) are filled, since they
    ''' are read here but not loaded. The work runs in order: normalise the form, update
    ''' DebtorLetters, retire old LetterTable rows, then insert new ones. Nothing is caught here, so
    ''' an exception stops the save partway, leaves the wait cursor set and leaves
    ''' m_shoDebtor2LettersChanged unreset.
    ''' </summary>
    Private Sub SaveDebtor2Letters()
        'Save debtor 2 letters also
        If m_shoIsLockedD2 = 1 Then
            Exit Sub
        End If
        ' The wait cursor stays on through every database round trip and is set back only by the
        ' last line of the method.
        Cursor.Current = Cursors.WaitCursor

        ' These two hold the dates for the current slot in the 24-slot loop at the end. They are
        ' assigned only together with shoInLetterQueue, so stale values from an earlier slot are
        ' never inserted.
        Dim strLetterPrintDate As String = ""
        Dim strLetterDueDate As String = ""
        Dim strSQL As String
        ' lngCounter is reused by three separate loops: over DebtorLetters rows, over LetterTable
        ' rows and over letter slots 1 to 24.
        Dim lngCounter As Long
        Dim shoCounterSync As Int16

        ' An empty balance becomes "0" so that CDec below and the settle-amount fallback before
        ' the update never see empty text.
        If lblCurrentBalance.Text = "" Then lblCurrentBalance.Text = "0"

        ' An empty percentage defaults to 100, so a percentage settlement with nothing typed
        ' settles for the full balance.
        If txtLetterSettlePer2.Text = "" Then txtLetterSettlePer2.Text = "100"
        ' The settlement amount is recalculated only in percentage mode with a positive
        ' percentage. Val gives 0 for empty or non-numeric text, so text such as "abc" leaves
        ' txtLetterSettle2 as it was.
        If rdoSettlePer2.Checked = True And Val(txtLetterSettlePer2.Text) > 0 Then
            ' Percentages above 100 are clamped and written back to the box, so the clamped value
            ' is also what LetterSettlePer stores. For example, 150 becomes 100.
            If Val(txtLetterSettlePer2.Text) > 100 Then
                txtLetterSettlePer2.Text = "100"
            End If
            Dim decOriginalBalance As Decimal
            decOriginalBalance = CDec(lblCurrentBalance.Text)
            ' Worked example: a balance of 2500 at 40 percent gives 2500 × 40 / 100 = 1000. The
            ' division comes after the multiplication, so fractional percentages such as 33.5 keep
            ' their precision (837.5).
            decOriginalBalance = (decOriginalBalance * Val(txtLetterSettlePer2.Text)) / 100
            ' The box now holds culture-formatted currency text rather than a bare number, and
            ' that text is what LetterSettle stores in both the DebtorLetters update and the
            ' LetterTable inserts.
            txtLetterSettle2.Text = FormatCurrency(decOriginalBalance, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If
        ' CheckLetter2 runs before any letter field is copied or saved, so whatever it leaves on
        ' the form is what gets stored.
        CheckLetter2()
        ' When no debtor 2 ID is held yet, the ID typed on the form is used. Every query and
        ' insert below keys on this value together with m_strAccountNumber.
        If m_strDebtor2ID = "" Then m_strDebtor2ID = txtIdNumber2.Text
        ' This produces m_strNewIDNumber, which becomes the RecordID of the DebtorLetters row
        ' inserted next. It is called even when that insert is skipped, and it is called again for
        ' each LetterTable insert.
        NewIDNumber()

        ' The insert carries only the key columns. The schedule values are written by the UPDATE
        ' further down, which finds this row through the same account number, debtor ID and
        ' OnlineID.
        strSQL = "INSERT INTO DebtorLetters (AccountNumber, idnumber, RecordID, OnlineID)"
        strSQL = strSQL & " VALUES ('" & m_strAccountNumber & "', '" & m_strDebtor2ID & "'"
        strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
        ' An empty txtAccountNumber2Letters means the form has no letters row for debtor 2.
        ' Filling both boxes after the insert prevents a second save from inserting a duplicate
        ' row.
        If txtAccountNumber2Letters.Text = "" Then
            ' The line number of this statement is recorded before each data call.
            ' GetFileLineNumber returns 0 when no symbol file is available, and the Integer is
            ' converted to text on assignment.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
            txtAccountNumber2Letters.Text = m_strAccountNumber
            txtIDNumber2Letters.Text = m_strDebtor2ID
        End If
        ' Each payroll slot's print and due dates are overwritten with the matching letter slot's
        ' dates, so anything typed separately into a payroll date box is lost on save.
        txtPayrollPrint012.Text = txtToPrintDate012.Text
        txtPayrollDue012.Text = txtDueDate012.Text
        txtPayrollPrint022.Text = txtToPrintDate022.Text
        txtPayrollDue022.Text = txtDueDate022.Text
        txtPayrollPrint032.Text = txtToPrintDate032.Text
        txtPayrollDue032.Text = txtDueDate032.Text
        txtPayrollPrint042.Text = txtToPrintDate042.Text
        txtPayrollDue042.Text = txtDueDate042.Text
        txtPayrollPrint052.Text = txtToPrintDate052.Text
        txtPayrollDue052.Text = txtDueDate052.Text
        txtPayrollPrint062.Text = txtToPrintDate062.Text
        txtPayrollDue062.Text = txtDueDate062.Text
        txtPayrollPrint072.Text = txtToPrintDate072.Text
        txtPayrollDue072.Text = txtDueDate072.Text
        txtPayrollPrint082.Text = txtToPrintDate082.Text
        txtPayrollDue082.Text = txtDueDate082.Text
        txtPayrollPrint092.Text = txtToPrintDate092.Text
        txtPayrollDue092.Text = txtDueDate092.Text
        txtPayrollPrint102.Text = txtToPrintDate102.Text
        txtPayrollDue102.Text = txtDueDate102.Text
        txtPayrollPrint112.Text = txtToPrintDate112.Text
        txtPayrollDue112.Text = txtDueDate112.Text
        txtPayrollPrint122.Text = txtToPrintDate122.Text
        txtPayrollDue122.Text = txtDueDate122.Text
        ' Each slot is checked in this order: letter first, then payroll. An unchecked letter
        ' unchecks its payroll box, and the payroll check that follows then blanks the payroll
        ' dates. For example, with letter 3 checked and payroll 3 unchecked, only the payroll
        ' dates for slot 3 are cleared; with letter 3 unchecked, all four date boxes for slot 3
        ' are cleared.
        If chkLetter012.Checked = False Then
            txtToPrintDate012.Text = ""
            txtDueDate012.Text = ""
            chkPayroll012.Checked = False
        End If
        If chkPayroll012.Checked = False Then
            txtPayrollPrint012.Text = ""
            txtPayrollDue012.Text = ""
        End If
        If chkLetter022.Checked = False Then
            txtToPrintDate022.Text = ""
            txtDueDate022.Text = ""
            chkPayroll022.Checked = False
        End If
        If chkPayroll022.Checked = False Then
            txtPayrollPrint022.Text = ""
            txtPayrollDue022.Text = ""
        End If
        If chkLetter032.Checked = False Then
            txtToPrintDate032.Text = ""
            txtDueDate032.Text = ""
            chkPayroll032.Checked = False
        End If
        If chkPayroll032.Checked = False Then
            txtPayrollPrint032.Text = ""
            txtPayrollDue032.Text = ""
        End If
        If chkLetter042.Checked = False Then
            txtToPrintDate042.Text = ""
            txtDueDate042.Text = ""
            chkPayroll042.Checked = False
        End If
        If chkPayroll042.Checked = False Then
            txtPayrollPrint042.Text = ""
            txtPayrollDue042.Text = ""
        End If
        If chkLetter052.Checked = False Then
            txtToPrintDate052.Text = ""
            txtDueDate052.Text = ""
            chkPayroll052.Checked = False
        End If
        If chkPayroll052.Checked = False Then
            txtPayrollPrint052.Text = ""
            txtPayrollDue052.Text = ""
        End If
        If chkLetter062.Checked = False Then
            txtToPrintDate062.Text = ""
            txtDueDate062.Text = ""
            chkPayroll062.Checked = False
        End If
        If chkPayroll062.Checked = False Then
            txtPayrollPrint062.Text = ""
            txtPayrollDue062.Text = ""
        End If
        If chkLetter072.Checked = False Then
            txtToPrintDate072.Text = ""
            txtDueDate072.Text = ""
            chkPayroll072.Checked = False
        End If
        If chkPayroll072.Checked = False Then
            txtPayrollPrint072.Text = ""
            txtPayrollDue072.Text = ""
        End If
        If chkLetter082.Checked = False Then
            txtToPrintDate082.Text = ""
            txtDueDate082.Text = ""
            chkPayroll082.Checked = False
        End If
        If chkPayroll082.Checked = False Then
            txtPayrollPrint082.Text = ""
            txtPayrollDue082.Text = ""
        End If
        If chkLetter092.Checked = False Then
            txtToPrintDate092.Text = ""
            txtDueDate092.Text = ""
            chkPayroll092.Checked = False
        End If
        If chkPayroll092.Checked = False Then
            txtPayrollPrint092.Text = ""
            txtPayrollDue092.Text = ""
        End If
        If chkLetter102.Checked = False Then
            txtToPrintDate102.Text = ""
            txtDueDate102.Text = ""
            chkPayroll102.Checked = False
        End If
        If chkPayroll102.Checked = False Then
            txtPayrollPrint102.Text = ""
            txtPayrollDue102.Text = ""
        End If
        If chkLetter112.Checked = False Then
            txtToPrintDate112.Text = ""
            txtDueDate112.Text = ""
            chkPayroll112.Checked = False
        End If
        If chkPayroll112.Checked = False Then
            txtPayrollPrint112.Text = ""
            txtPayrollDue112.Text = ""
        End If
        ' Letter 12 also controls the last due date and the Neither option, so unchecking it
        ' clears both along with its own dates.
        If chkLetter122.Checked = False Then
            txtToPrintDate122.Text = ""
            txtDueDate122.Text = ""
            txtLastDueDate2.Text = ""
            chkNeither2.Checked = False
            chkPayroll122.Checked = False
        End If
        If chkPayroll122.Checked = False Then
            txtPayrollPrint122.Text = ""
            txtPayrollDue122.Text = ""
        End If
        ' An empty last due date falls back to letter 12's due date. After the block above, that
        ' date is also empty when letter 12 is unchecked.
        If txtLastDueDate2.Text = "" Then txtLastDueDate2.Text = txtDueDate122.Text
        ' The query finds every DebtorLetters row for this account and debtor that is not flagged
        ' for deletion. It may return none, one or several rows, and each row found receives the
        ' same values.
        strSQL = "SELECT RecordID FROM DebtorLetters"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND IDNumber = '" & m_strDebtor2ID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The code below reads the results from m_recSelect2. The LetterTable query later reuses
        ' the same field, so all DebtorLetters rows must be processed inside this loop before that
        ' second read.
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            For lngCounter = 0 To m_recSelect2.Rows.Count - 1
                ' The RecordID is trimmed so that padding from a fixed-width column does not end
                ' up inside the quoted WHERE value.
                Dim strRecordID As String = Trim(m_recSelect2.Rows(CInt(lngCounter)).Item("RecordID").ToString)
                strSQL = "UPDATE DebtorLetters SET"
                ' The printed dates come from labels that this method never changes, so they are
                ' written back exactly as they were loaded.
                strSQL = strSQL & " PrintedDateLetter1 = '" & lblPrintedDate012.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter2 = '" & lblPrintedDate022.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter3 = '" & lblPrintedDate032.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter4 = '" & lblPrintedDate042.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter5 = '" & lblPrintedDate052.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter6 = '" & lblPrintedDate062.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter7 = '" & lblPrintedDate072.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter8 = '" & lblPrintedDate082.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter9 = '" & lblPrintedDate092.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter10 = '" & lblPrintedDate102.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter11 = '" & lblPrintedDate112.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter12 = '" & lblPrintedDate122.Text & "'"

                ' These date columns store an empty string, not Null, for a cleared slot.
                strSQL = strSQL & ", ToPrintDateLetter1 = '" & txtToPrintDate012.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter2 = '" & txtToPrintDate022.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter3 = '" & txtToPrintDate032.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter4 = '" & txtToPrintDate042.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter5 = '" & txtToPrintDate052.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter6 = '" & txtToPrintDate062.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter7 = '" & txtToPrintDate072.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter8 = '" & txtToPrintDate082.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter9 = '" & txtToPrintDate092.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter10 = '" & txtToPrintDate102.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter11 = '" & txtToPrintDate112.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter12 = '" & txtToPrintDate122.Text & "'"

                strSQL = strSQL & ", DueDateLetter1 = '" & txtDueDate012.Text & "'"
                strSQL = strSQL & ", DueDateLetter2 = '" & txtDueDate022.Text & "'"
                strSQL = strSQL & ", DueDateLetter3 = '" & txtDueDate032.Text & "'"
                strSQL = strSQL & ", DueDateLetter4 = '" & txtDueDate042.Text & "'"
                strSQL = strSQL & ", DueDateLetter5 = '" & txtDueDate052.Text & "'"
                strSQL = strSQL & ", DueDateLetter6 = '" & txtDueDate062.Text & "'"
                strSQL = strSQL & ", DueDateLetter7 = '" & txtDueDate072.Text & "'"
                strSQL = strSQL & ", DueDateLetter8 = '" & txtDueDate082.Text & "'"
                strSQL = strSQL & ", DueDateLetter9 = '" & txtDueDate092.Text & "'"
                strSQL = strSQL & ", DueDateLetter10 = '" & txtDueDate102.Text & "'"
                strSQL = strSQL & ", DueDateLetter11 = '" & txtDueDate112.Text & "'"
                strSQL = strSQL & ", DueDateLetter12 = '" & txtDueDate122.Text & "'"
                strSQL = strSQL & ", LastDueDate = '" & txtLastDueDate2.Text & "'"

                ' A Boolean concatenated into a string becomes "True" or "False" in Visual Basic,
                ' and the SQL engine reads that text as a boolean literal without quotes.
                strSQL = strSQL & ", letter1 = " & chkLetter012.Checked
                strSQL = strSQL & ", letter2 = " & chkLetter022.Checked
                strSQL = strSQL & ", letter3 = " & chkLetter032.Checked
                strSQL = strSQL & ", letter4 = " & chkLetter042.Checked
                strSQL = strSQL & ", letter5 = " & chkLetter052.Checked
                strSQL = strSQL & ", letter6 = " & chkLetter062.Checked
                strSQL = strSQL & ", letter7 = " & chkLetter072.Checked
                strSQL = strSQL & ", letter8 = " & chkLetter082.Checked
                strSQL = strSQL & ", letter9 = " & chkLetter092.Checked
                strSQL = strSQL & ", letter10 = " & chkLetter102.Checked
                strSQL = strSQL & ", letter11 = " & chkLetter112.Checked
                strSQL = strSQL & ", letter12 = " & chkLetter122.Checked

                strSQL = strSQL & ", PayrollPrint1 = '" & txtPayrollPrint012.Text & "'"
                strSQL = strSQL & ", PayrollPrint2 = '" & txtPayrollPrint022.Text & "'"
                strSQL = strSQL & ", PayrollPrint3 = '" & txtPayrollPrint032.Text & "'"
                strSQL = strSQL & ", PayrollPrint4 = '" & txtPayrollPrint042.Text & "'"
                strSQL = strSQL & ", PayrollPrint5 = '" & txtPayrollPrint052.Text & "'"
                strSQL = strSQL & ", PayrollPrint6 = '" & txtPayrollPrint062.Text & "'"
                strSQL = strSQL & ", PayrollPrint7 = '" & txtPayrollPrint072.Text & "'"
                strSQL = strSQL & ", PayrollPrint8 = '" & txtPayrollPrint082.Text & "'"
                strSQL = strSQL & ", PayrollPrint9 = '" & txtPayrollPrint092.Text & "'"
                strSQL = strSQL & ", PayrollPrint10 = '" & txtPayrollPrint102.Text & "'"
                strSQL = strSQL & ", PayrollPrint11 = '" & txtPayrollPrint112.Text & "'"
                strSQL = strSQL & ", PayrollPrint12 = '" & txtPayrollPrint122.Text & "'"

                strSQL = strSQL & ", PayrollDue1 = '" & txtPayrollDue012.Text & "'"
                strSQL = strSQL & ", PayrollDue2 = '" & txtPayrollDue022.Text & "'"
                strSQL = strSQL & ", PayrollDue3 = '" & txtPayrollDue032.Text & "'"
                strSQL = strSQL & ", PayrollDue4 = '" & txtPayrollDue042.Text & "'"
                strSQL = strSQL & ", PayrollDue5 = '" & txtPayrollDue052.Text & "'"
                strSQL = strSQL & ", PayrollDue6 = '" & txtPayrollDue062.Text & "'"
                strSQL = strSQL & ", PayrollDue7 = '" & txtPayrollDue072.Text & "'"
                strSQL = strSQL & ", PayrollDue8 = '" & txtPayrollDue082.Text & "'"
                strSQL = strSQL & ", PayrollDue9 = '" & txtPayrollDue092.Text & "'"
                strSQL = strSQL & ", PayrollDue10 = '" & txtPayrollDue102.Text & "'"
                strSQL = strSQL & ", PayrollDue11 = '" & txtPayrollDue112.Text & "'"
                strSQL = strSQL & ", PayrollDue12 = '" & txtPayrollDue122.Text & "'"

                strSQL = strSQL & ", Payroll1 = " & chkPayroll012.Checked
                strSQL = strSQL & ", Payroll2 = " & chkPayroll022.Checked
                strSQL = strSQL & ", Payroll3 = " & chkPayroll032.Checked
                strSQL = strSQL & ", Payroll4 = " & chkPayroll042.Checked
                strSQL = strSQL & ", Payroll5 = " & chkPayroll052.Checked
                strSQL = strSQL & ", Payroll6 = " & chkPayroll062.Checked
                strSQL = strSQL & ", Payroll7 = " & chkPayroll072.Checked
                strSQL = strSQL & ", Payroll8 = " & chkPayroll082.Checked
                strSQL = strSQL & ", Payroll9 = " & chkPayroll092.Checked
                strSQL = strSQL & ", Payroll10 = " & chkPayroll102.Checked
                strSQL = strSQL & ", Payroll11 = " & chkPayroll112.Checked
                strSQL = strSQL & ", Payroll12 = " & chkPayroll122.Checked
                ' The skip-statement, Neither, settlement-mode and letter-frequency options are
                ' all stored the same way, as unquoted True/False literals taken from their
                ' controls.
                strSQL = strSQL & ", SkipStatement = " & chkSkipStatement2.Checked

                strSQL = strSQL & ", Neither = " & chkNeither2.Checked

                strSQL = strSQL & ", rdoSettlePer = " & rdoSettlePer2.Checked
                strSQL = strSQL & ", rdoSettleDollar = " & rdoSettleDollar2.Checked

                strSQL = strSQL & ", LetterDays = " & rdoDays2.Checked
                ' Int(Val(...)) turns empty or non-numeric text into 0 and truncates decimals, so
                ' "12.7" is stored as 12.
                strSQL = strSQL & ", NumberofDays = " & Int(Val(txtNumberofDays2.Text))
                strSQL = strSQL & ", LetterMonthly = " & rdoMonthly2.Checked
                ' An empty payment amount is set to "0" on the form so that CDec does not fail.
                ' The decimal is then quoted and converted back to text in the current culture's
                ' format.
                If txtPaymentAmount2.Text = "" Then txtPaymentAmount2.Text = "0"
                strSQL = strSQL & ", PaymentAmount = '" & CDec(txtPaymentAmount2.Text) & "'"
                strSQL = strSQL & ", LetterSettlePer = '" & txtLetterSettlePer2.Text & "'"
                ' When no settlement amount was entered or calculated, the current balance text is
                ' saved as the settlement amount and also shown in the box.
                If txtLetterSettle2.Text = "" Then txtLetterSettle2.Text = lblCurrentBalance.Text
                strSQL = strSQL & ", LetterSettle = '" & txtLetterSettle2.Text & "'"
                strSQL = strSQL & ", Notes = '" & m_strTxtNotes2 & "'"
                strSQL = strSQL & ", PaymentStartDate = '" & txtPaymentStartDate2.Text & "'"
                strSQL = strSQL & ", LetterReviewDate = '" & txtLetterReviewDate2.Text & "'"
                ' Single quotes in the assigned name are doubled so that the name stays inside its
                ' SQL string literal.
                strSQL = strSQL & ", WhoAssigned = '" & Replace(lblWhoAssigned.Text, "'", "''") & "'"
                ' The stamp is the current UTC time, turned into text with the current culture's
                ' default date and time format.
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                ' Restricting by both RecordID and OnlineID limits the update to the single row
                ' from this loop pass.
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                'Update merge letter flag
                If rdoJudgment.Checked = False Then
                    ' Unless Judgment is selected, the eight garnishment merge IDs are blanked, so
                    ' MergeGarnID18–25 are saved as empty strings.
                    txtMergeGarnID182.Text = ""
                    txtMergeGarnID192.Text = ""
                    txtMergeGarnID202.Text = ""
                    txtMergeGarnID212.Text = ""
                    txtMergeGarnID222.Text = ""
                    txtMergeGarnID232.Text = ""
                    txtMergeGarnID242.Text = ""
                    txtMergeGarnID252.Text = ""
                End If

                ' The merge-letter columns go in a second UPDATE on the same row. Unlike the dates
                ' above, an empty merge date is stored as Null. A string compares greater than ""
                ' exactly when it is non-empty.
                strSQL = "UPDATE DebtorLetters SET"
                If txtPrintDateMerge012.Text > "" Then strSQL = strSQL & " PrintDateMerge01 = '" & txtPrintDateMerge012.Text & "'" Else strSQL = strSQL & " PrintDateMerge01 = Null"
                If txtPrintDateMerge022.Text > "" Then strSQL = strSQL & ", PrintDateMerge02 = '" & txtPrintDateMerge022.Text & "'" Else strSQL = strSQL & ", PrintDateMerge02 = Null"
                If txtPrintDateMerge032.Text > "" Then strSQL = strSQL & ", PrintDateMerge03 = '" & txtPrintDateMerge032.Text & "'" Else strSQL = strSQL & ", PrintDateMerge03 = Null"
                If txtPrintDateMerge042.Text > "" Then strSQL = strSQL & ", PrintDateMerge04 = '" & txtPrintDateMerge042.Text & "'" Else strSQL = strSQL & ", PrintDateMerge04 = Null"
                If txtPrintDateMerge052.Text > "" Then strSQL = strSQL & ", PrintDateMerge05 = '" & txtPrintDateMerge052.Text & "'" Else strSQL = strSQL & ", PrintDateMerge05 = Null"
                If txtPrintDateMerge062.Text > "" Then strSQL = strSQL & ", PrintDateMerge06 = '" & txtPrintDateMerge062.Text & "'" Else strSQL = strSQL & ", PrintDateMerge06 = Null"
                If txtPrintDateMerge072.Text > "" Then strSQL = strSQL & ", PrintDateMerge07 = '" & txtPrintDateMerge072.Text & "'" Else strSQL = strSQL & ", PrintDateMerge07 = Null"
                If txtPrintDateMerge082.Text > "" Then strSQL = strSQL & ", PrintDateMerge08 = '" & txtPrintDateMerge082.Text & "'" Else strSQL = strSQL & ", PrintDateMerge08 = Null"
                If txtPrintDateMerge092.Text > "" Then strSQL = strSQL & ", PrintDateMerge09 = '" & txtPrintDateMerge092.Text & "'" Else strSQL = strSQL & ", PrintDateMerge09 = Null"
                If txtPrintDateMerge102.Text > "" Then strSQL = strSQL & ", PrintDateMerge10 = '" & txtPrintDateMerge102.Text & "'" Else strSQL = strSQL & ", PrintDateMerge10 = Null"
                If txtPrintDateMerge112.Text > "" Then strSQL = strSQL & ", PrintDateMerge11 = '" & txtPrintDateMerge112.Text & "'" Else strSQL = strSQL & ", PrintDateMerge11 = Null"
                If txtPrintDateMerge122.Text > "" Then strSQL = strSQL & ", PrintDateMerge12 = '" & txtPrintDateMerge122.Text & "'" Else strSQL = strSQL & ", PrintDateMerge12 = Null"
                If txtPrintDateMerge132.Text > "" Then strSQL = strSQL & ", PrintDateMerge13 = '" & txtPrintDateMerge132.Text & "'" Else strSQL = strSQL & ", PrintDateMerge13 = Null"
                If txtPrintDateMerge142.Text > "" Then strSQL = strSQL & ", PrintDateMerge14 = '" & txtPrintDateMerge142.Text & "'" Else strSQL = strSQL & ", PrintDateMerge14 = Null"
                If txtPrintDateMerge152.Text > "" Then strSQL = strSQL & ", PrintDateMerge15 = '" & txtPrintDateMerge152.Text & "'" Else strSQL = strSQL & ", PrintDateMerge15 = Null"
                If txtPrintDateMerge162.Text > "" Then strSQL = strSQL & ", PrintDateMerge16 = '" & txtPrintDateMerge162.Text & "'" Else strSQL = strSQL & ", PrintDateMerge16 = Null"
                If txtPrintDateMerge172.Text > "" Then strSQL = strSQL & ", PrintDateMerge17 = '" & txtPrintDateMerge172.Text & "'" Else strSQL = strSQL & ", PrintDateMerge17 = Null"
                ' For merge slots 18–25, an empty print date also clears that slot's garnishment
                ' ID, so neither ID is saved without its date. For example, an empty
                ' txtPrintDateMerge202 gives PrintDateMerge20 = Null and MergeGarnID20 = ''.
                If txtPrintDateMerge182.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge18 = '" & txtPrintDateMerge182.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge18 = Null"
                    txtMergeGarnID182.Text = ""
                End If
                If txtPrintDateMerge192.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge19 = '" & txtPrintDateMerge192.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge19 = Null"
                    txtMergeGarnID192.Text = ""
                End If
                If txtPrintDateMerge202.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge20 = '" & txtPrintDateMerge202.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge20 = Null"
                    txtMergeGarnID202.Text = ""
                End If
                If txtPrintDateMerge212.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge21 = '" & txtPrintDateMerge212.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge21 = Null"
                    txtMergeGarnID212.Text = ""
                End If
                If txtPrintDateMerge222.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge22 = '" & txtPrintDateMerge222.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge22 = Null"
                    txtMergeGarnID222.Text = ""
                End If
                If txtPrintDateMerge232.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge23 = '" & txtPrintDateMerge232.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge23 = Null"
                    txtMergeGarnID232.Text = ""
                End If
                If txtPrintDateMerge242.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge24 = '" & txtPrintDateMerge242.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge24 = Null"
                    txtMergeGarnID242.Text = ""
                End If
                If txtPrintDateMerge252.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge25 = '" & txtPrintDateMerge252.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge25 = Null"
                    txtMergeGarnID252.Text = ""
                End If
                ' These ID values reflect both clearing steps: the judgment check above and the
                ' empty-date branches.
                strSQL = strSQL & ", MergeGarnID18 = '" & txtMergeGarnID182.Text & "'"
                strSQL = strSQL & ", MergeGarnID19 = '" & txtMergeGarnID192.Text & "'"
                strSQL = strSQL & ", MergeGarnID20 = '" & txtMergeGarnID202.Text & "'"
                strSQL = strSQL & ", MergeGarnID21 = '" & txtMergeGarnID212.Text & "'"
                strSQL = strSQL & ", MergeGarnID22 = '" & txtMergeGarnID222.Text & "'"
                strSQL = strSQL & ", MergeGarnID23 = '" & txtMergeGarnID232.Text & "'"
                strSQL = strSQL & ", MergeGarnID24 = '" & txtMergeGarnID242.Text & "'"
                strSQL = strSQL & ", MergeGarnID25 = '" & txtMergeGarnID252.Text & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                ' Re-tagging for sync: untagged DranoRenRI rows for this record and table are
                ' deleted, then one fresh row is inserted per online user. Rows that already have
                ' a Tagged value are kept.
                Dim strWhichTable As String = "DebtorLetters"
                'Go To delete no longer needed sync records
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                ' The user list is 1-based. With three online users, three rows are inserted, with
                ' WhoFor taken from entries 1, 2 and 3; with zero users, only the delete runs.
                For shoCounterSync = 1 To p_shoOnlineUsers(p_shoDataBase)
                    'Insert tag for sync
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCounterSync) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next shoCounterSync
            Next lngCounter
        End If
        'Go To letter table now as well
        strSQL = "SELECT RecordID FROM LetterTable"
        ' Existing queued letters for debtor 2 are not edited. They are flagged NeedDelete and
        ' replaced by the inserts below. This read overwrites m_recSelect2, which held the
        ' DebtorLetters rows.
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND IDNumber = '" & m_strDebtor2ID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            For lngCounter = 0 To m_recSelect2.Rows.Count - 1
                Dim strRecordID As String = Trim(m_recSelect2.Rows(CInt(lngCounter)).Item("RecordID").ToString)
                ' A row flagged here no longer matches this SELECT, so each save retires only the
                ' rows added by the previous save.
                strSQL = "UPDATE LetterTable"
                strSQL = strSQL & " SET NeedDelete = True"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                ' The deletion flag is re-tagged for every online user in the same
                ' delete-then-insert way as the DebtorLetters rows.
                Dim strWhichTable As String = "LetterTable"
                'Go To delete no longer needed sync records
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                For shoCounterSync = 1 To p_shoOnlineUsers(p_shoDataBase)
                    'Insert tag for sync
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCounterSync) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next shoCounterSync
            Next lngCounter
        End If

        Dim strLetterType As String
        ' Slots 1–12 are the regular letters and slots 13–24 are the payroll letters for the same
        ' positions, so payroll letter n is slot n + 12. Str puts a leading space before positive
        ' numbers, and Trim removes it, so slot 7 becomes LetterNumber "7".
        For lngCounter = 1 To 24
            ' The queue flag is reset on every pass, so a slot is inserted only when its own
            ' print-date box is non-empty.
            Dim shoInLetterQueue As Int16 = 0
            strLetterType = Trim(Str(lngCounter))

            Select Case lngCounter
                Case 1
                    ' A slot is queued only when it has a print date. Its due date may still be
                    ' empty, and that case is handled when the column list is built.
                    If txtToPrintDate012.Text > "" Then
                        strLetterPrintDate = txtToPrintDate012.Text
                        strLetterDueDate = txtDueDate012.Text
                        shoInLetterQueue = 1
                    End If
                Case 2
                    If txtToPrintDate022.Text > "" Then
                        strLetterPrintDate = txtToPrintDate022.Text
                        strLetterDueDate = txtDueDate022.Text
                        shoInLetterQueue = 1
                    End If
                Case 3
                    If txtToPrintDate032.Text > "" Then
                        strLetterPrintDate = txtToPrintDate032.Text
                        strLetterDueDate = txtDueDate032.Text
                        shoInLetterQueue = 1
                    End If
                Case 4
                    If txtToPrintDate042.Text > "" Then
                        strLetterPrintDate = txtToPrintDate042.Text
                        strLetterDueDate = txtDueDate042.Text
                        shoInLetterQueue = 1
                    End If
                Case 5
                    If txtToPrintDate052.Text > "" Then
                        strLetterPrintDate = txtToPrintDate052.Text
                        strLetterDueDate = txtDueDate052.Text
                        shoInLetterQueue = 1
                    End If
                Case 6
                    If txtToPrintDate062.Text > "" Then
                        strLetterPrintDate = txtToPrintDate062.Text
                        strLetterDueDate = txtDueDate062.Text
                        shoInLetterQueue = 1
                    End If
                Case 7
                    If txtToPrintDate072.Text > "" Then
                        strLetterPrintDate = txtToPrintDate072.Text
                        strLetterDueDate = txtDueDate072.Text
                        shoInLetterQueue = 1
                    End If
                Case 8
                    If txtToPrintDate082.Text > "" Then
                        strLetterPrintDate = txtToPrintDate082.Text
                        strLetterDueDate = txtDueDate082.Text
                        shoInLetterQueue = 1
                    End If
                Case 9
                    If txtToPrintDate092.Text > "" Then
                        strLetterPrintDate = txtToPrintDate092.Text
                        strLetterDueDate = txtDueDate092.Text
                        shoInLetterQueue = 1
                    End If
                Case 10
                    If txtToPrintDate102.Text > "" Then
                        strLetterPrintDate = txtToPrintDate102.Text
                        strLetterDueDate = txtDueDate102.Text
                        shoInLetterQueue = 1
                    End If
                Case 11
                    If txtToPrintDate112.Text > "" Then
                        strLetterPrintDate = txtToPrintDate112.Text
                        strLetterDueDate = txtDueDate112.Text
                        shoInLetterQueue = 1
                    End If
                Case 12
                    If txtToPrintDate122.Text > "" Then
                        strLetterPrintDate = txtToPrintDate122.Text
                        strLetterDueDate = txtDueDate122.Text
                        shoInLetterQueue = 1
                    End If
                Case 13
                    ' Payroll dates were copied from the letter dates earlier. So when letter 1
                    ' and payroll 1 are both checked, slots 1 and 13 each insert a row with the
                    ' same dates.
                    If txtPayrollPrint012.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint012.Text
                        strLetterDueDate = txtPayrollDue012.Text
                        shoInLetterQueue = 1
                    End If
                Case 14
                    If txtPayrollPrint022.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint022.Text
                        strLetterDueDate = txtPayrollDue022.Text
                        shoInLetterQueue = 1
                    End If
                Case 15
                    If txtPayrollPrint032.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint032.Text
                        strLetterDueDate = txtPayrollDue032.Text
                        shoInLetterQueue = 1
                    End If
                Case 16
                    If txtPayrollPrint042.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint042.Text
                        strLetterDueDate = txtPayrollDue042.Text
                        shoInLetterQueue = 1
                    End If
                Case 17
                    If txtPayrollPrint052.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint052.Text
                        strLetterDueDate = txtPayrollDue052.Text
                        shoInLetterQueue = 1
                    End If
                Case 18
                    If txtPayrollPrint062.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint062.Text
                        strLetterDueDate = txtPayrollDue062.Text
                        shoInLetterQueue = 1
                    End If
                Case 19
                    If txtPayrollPrint072.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint072.Text
                        strLetterDueDate = txtPayrollDue072.Text
                        shoInLetterQueue = 1
                    End If
                Case 20
                    If txtPayrollPrint082.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint082.Text
                        strLetterDueDate = txtPayrollDue082.Text
                        shoInLetterQueue = 1
                    End If
                Case 21
                    If txtPayrollPrint092.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint092.Text
                        strLetterDueDate = txtPayrollDue092.Text
                        shoInLetterQueue = 1
                    End If
                Case 22
                    If txtPayrollPrint102.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint102.Text
                        strLetterDueDate = txtPayrollDue102.Text
                        shoInLetterQueue = 1
                    End If
                Case 23
                    If txtPayrollPrint112.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint112.Text
                        strLetterDueDate = txtPayrollDue112.Text
                        shoInLetterQueue = 1
                    End If
                Case 24
                    If txtPayrollPrint122.Text > "" Then
                        strLetterPrintDate = txtPayrollPrint122.Text
                        strLetterDueDate = txtPayrollDue122.Text
                        shoInLetterQueue = 1
                    End If
            End Select
            If shoInLetterQueue = 1 Then
                ' Each queued slot gets a new record ID, which is used both as the inserted
                ' RecordID and as the key for its sync tags.
                NewIDNumber()

                strSQL = "INSERT INTO LetterTable ("
                strSQL = strSQL & "AccountNumber"
                strSQL = strSQL & ", IdNumber"
                strSQL = strSQL & ", LetterNumber"
                strSQL = strSQL & ", Type"
                strSQL = strSQL & ", PaperType"
                ' The optional columns here and their values further down use the same conditions,
                ' which keeps the column list and the value list aligned. PrintDate is always
                ' non-empty at this point, while an empty due date leaves DueDate out, so the
                ' table's default applies to it.
                If strLetterPrintDate > "" Then strSQL = strSQL & ", PrintDate"
                If strLetterDueDate > "" Then strSQL = strSQL & ", DueDate"
                strSQL = strSQL & ", NumberDays"
                strSQL = strSQL & ", MailingName"
                strSQL = strSQL & ", Address"
                strSQL = strSQL & ", City"
                strSQL = strSQL & ", State"
                strSQL = strSQL & ", Zip"
                strSQL = strSQL & ", OnlineID"
                strSQL = strSQL & ", LetterSettlePer"
                strSQL = strSQL & ", LetterSettle"
                strSQL = strSQL & ", Notes"
                strSQL = strSQL & ", RecordStamp"
                strSQL = strSQL & ", RecordID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & m_strAccountNumber & "'"
                strSQL = strSQL & ", '" & m_strDebtor2ID & "'"
                strSQL = strSQL & ", '" & strLetterType & "'"
                ' The letter type is 'C' when Collection is selected and 'J' for every other
                ' selection.
                If RdoCollection.Checked = True Then
                    strSQL = strSQL & ", 'C'"
                Else
                    strSQL = strSQL & ", 'J'"
                End If
                ' PaperType is '1' for every row inserted here.
                strSQL = strSQL & ", '1'"
                If strLetterPrintDate > "" Then strSQL = strSQL & ", '" & strLetterPrintDate & "'"
                If strLetterDueDate > "" Then strSQL = strSQL & ", '" & strLetterDueDate & "'"
                ' NumberDays is 999 unless the days option is chosen, in which case the typed
                ' number is used; for example, "30" gives 30. Letter 12 with Neither checked gets
                ' 0. Text outside the Int16 range makes this assignment throw.
                Dim shoNumberDays As Int16 = 999
                If rdoDays2.Checked = True Then
                    shoNumberDays = Int(Val(txtNumberofDays2.Text))
                End If
                ' Slot 12 has a print date only when letter 12 is checked, because unchecking it
                ' cleared both that date and chkNeither2. So Neither can affect only a row that is
                ' actually inserted.
                If chkNeither2.Checked = True And strLetterType = "12" Then shoNumberDays = 0
                strSQL = strSQL & ", " & shoNumberDays
                ' The mailing details come from the debtor 2 fields of the class, not from text
                ' boxes, so they must already be loaded.
                strSQL = strSQL & ", '" & m_strTxtD_MAILNAME2 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_ADDRESS2 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_CITY2 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_State2 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_Zip2 & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                ' The settlement values are the normalised ones produced at the top of the method,
                ' including the clamped percentage and the formatted or fallback amount.
                strSQL = strSQL & ", '" & txtLetterSettlePer2.Text & "'"
                strSQL = strSQL & ", '" & txtLetterSettle2.Text & "'"
                strSQL = strSQL & ", '" & m_strTxtNotes2 & "'"
                strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
                strSQL = strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                'Insert tag for sync
                Dim strWhichTable As String = "LetterTable"
                ' The record ID is brand new, but the untagged-row delete still runs first, using
                ' the same sequence as the other two sync blocks.
                Dim strRecordID As String = m_strNewIDNumber
                'Go To delete no longer needed sync records
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                ' One DranoRenRI row is added per online user, so that every user receives the
                ' newly queued letter.
                For shoCounterSync = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCounterSync) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next shoCounterSync
            End If
        Next lngCounter
        ' The changed flag is cleared only after every statement above has been issued. If
        ' anything throws earlier, the flag stays set and the cursor stays on wait.
        m_shoDebtor2LettersChanged = 0
        Cursor.Current = Cursors.Default
    End Sub

End Class
