' Saves the first debtor's letter schedule from the account form to the database and rebuilds the
' pending letter rows that come from it. SaveDebtor1Letters first normalizes the screen: it fills
' blank balance and settlement fields, recomputes a percentage settlement, copies letter dates
' into the payroll slots and blanks every slot whose checkbox is off. It then makes sure a
' DebtorLetters row exists for the account and debtor, overwrites each matching row with the
' screen values in two UPDATE statements, and flags the existing LetterTable rows with NeedDelete.
' After that it inserts one fresh LetterTable row for each of the 24 letter and payroll slots that
' has a print date. Every statement is handed over through m_strSQL to WriteData or ReadData, and
' every record it touches gets its untagged DranoRenRI rows deleted and then re-added once for
' each online user.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works entirely from form controls and form-level fields: m_strAccountNumber, m_strDebtor1ID,
    ''' the m_strTxt* mailing and notes fields, and the RecoveryModule arrays indexed by
    ''' p_shoDataBase. The screen is changed as a side effect, because blanked slots, the default
    ''' texts and the recomputed settlement stay visible after the save. The same values are then
    ''' written to the database, so what the user sees matches what was stored.
    ''' </summary>
    Private Sub SaveDebtor1Letters()

        ' The lock check comes before the wait cursor is set, so an early exit leaves nothing to
        ' restore.
        If m_shoIsLockedD1 = 1 Then Exit Sub ' Screen is locked

        ' The wait cursor stays until the last line. Every statement below runs one after another
        ' on this thread, so a long save shows as busy.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' These two hold the print and due date of whichever slot the 24-step loop at the end is
        ' handling. They are reset only when a slot has a print date, so stale values from an
        ' earlier slot are never used to create a row.
        Dim strSendLetters As String = ""
        Dim strLastDueDate As String = ""
        Dim strSQL As String
        Dim numLetterSettle As Decimal
        Dim strRecordID As String
        Dim strWhichTable As String

        ' First, if the any page info is blank, then fill it with default info
        If lblCurrentBalance.Text = "" Then
            ' A balance of "0" gives CDec below and the LetterSettle fallback further down a
            ' number to work with, instead of an empty string.
            lblCurrentBalance.Text = "0"
        End If

        If txtLetterSettlePer1.Text = "" Then
            ' An empty percentage becomes 100, so a percentage settlement with no entry defaults
            ' to the full balance.
            txtLetterSettlePer1.Text = "100"
        End If
        ' Runs only when the percentage option is selected and the text reads as a positive
        ' number. Val returns 0 for non-numeric text, so a value like "abc" skips the
        ' recalculation and keeps whatever is already in txtLetterSettle1.
        If rdoSettlePer1.Checked = True And Val(txtLetterSettlePer1.Text) > 0 Then
            ' Values above 100 are capped, so the settlement can never exceed the current balance.
            ' For example, 150 is rewritten as 100 on screen before it is used.
            If Val(txtLetterSettlePer1.Text) > 100 Then
                txtLetterSettlePer1.Text = "100"
            End If
            numLetterSettle = CDec(lblCurrentBalance.Text)
            ' Worked example: a balance of 1500 and a percentage of 40 gives 1500 * 40 / 100 =
            ' 600. That is shown as a currency string in txtLetterSettle1 and stored later as
            ' LetterSettle.
            numLetterSettle = numLetterSettle * Val(txtLetterSettlePer1.Text) / 100
            txtLetterSettle1.Text = FormatCurrency(numLetterSettle)
        End If

        ' CheckLetter1 runs after the settlement fields are final and before any database work, so
        ' it sees the normalized percentage and amount.
        CheckLetter1()

        ' The debtor ID falls back to the screen's ID field when none is held yet. Every statement
        ' below filters or writes with m_strDebtor1ID.
        If m_strDebtor1ID = "" Then m_strDebtor1ID = txtIDNumber1.Text
        ' NewIDNumber is called before the INSERT is built because m_strNewIDNumber is read on the
        ' next lines as the new row's RecordID. The call is made even when the INSERT ends up not
        ' being written.
        NewIDNumber()
        strSQL = "INSERT INTO DebtorLetters (AccountNumber, idnumber, RecordID, OnlineID)"
        strSQL = strSQL + " VALUES ('" & m_strAccountNumber & "', '" & m_strDebtor1ID & "'"
        strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
        strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "');"
        ' An empty txtAccountNumber1Letters is taken to mean no DebtorLetters row exists yet for
        ' this debtor. Filling it and txtIDNumber1Letters after the write stops later saves on the
        ' same screen from inserting a second row.
        If txtAccountNumber1Letters.Text = "" Then
            ' StackFrame(True) asks for file and line information, so m_strErrorLine records the
            ' source line of the statement about to run. That number depends on symbol files being
            ' present; without them GetFileLineNumber returns 0. The same capture precedes every
            ' read and write below.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            m_strSQL = strSQL
            WriteData()
            txtAccountNumber1Letters.Text = m_strAccountNumber
            txtIDNumber1Letters.Text = m_strDebtor1ID
        End If
        'Scenario: everytime they run their on demand payrolls they will need to edit
        'the pay roll dates so that they will show up on there for next month and they
        'would like not to have to also have to edit the letter dates as these carry over
        'and in most cases are sent payroll only once
        ' THIS INCLUDES THE DATES ONLY AND NONE OF THE YES OR NO
        txtPayrollPrint011.Text = txtToPrintDate011.Text
        ' The copy runs on all twelve slots before any blanking. A payroll slot therefore keeps
        ' dates only when both its letter and payroll boxes are checked, and those dates then
        ' equal the letter's dates. If the letter is unchecked, its payroll box is forced off and
        ' the copied dates are cleared just below.
        txtPayrollDue011.Text = txtDueDate011.Text
        txtPayrollPrint021.Text = txtToPrintDate021.Text
        txtPayrollDue021.Text = txtDueDate021.Text
        txtPayrollPrint031.Text = txtToPrintDate031.Text
        txtPayrollDue031.Text = txtDueDate031.Text
        txtPayrollPrint041.Text = txtToPrintDate041.Text
        txtPayrollDue041.Text = txtDueDate041.Text
        txtPayrollPrint051.Text = txtToPrintDate051.Text
        txtPayrollDue051.Text = txtDueDate051.Text
        txtPayrollPrint061.Text = txtToPrintDate061.Text
        txtPayrollDue061.Text = txtDueDate061.Text
        txtPayrollPrint071.Text = txtToPrintDate071.Text
        txtPayrollDue071.Text = txtDueDate071.Text
        txtPayrollPrint081.Text = txtToPrintDate081.Text
        txtPayrollDue081.Text = txtDueDate081.Text
        txtPayrollPrint091.Text = txtToPrintDate091.Text
        txtPayrollDue091.Text = txtDueDate091.Text
        txtPayrollPrint101.Text = txtToPrintDate101.Text
        txtPayrollDue101.Text = txtDueDate101.Text
        txtPayrollPrint111.Text = txtToPrintDate111.Text
        txtPayrollDue111.Text = txtDueDate111.Text
        txtPayrollPrint121.Text = txtToPrintDate121.Text
        txtPayrollDue121.Text = txtDueDate121.Text
        'also if the letter is not checkes out then erase the data from the
        'database here since we are going to mirror it again from the screen.
        If chkLetter011.Checked = False Then
            ' Blanking the dates of an unchecked letter matters later: the creation loop treats an
            ' empty print date as "no letter", so this slot produces no LetterTable row and its
            ' DebtorLetters date columns are saved empty.
            txtToPrintDate011.Text = ""
            txtDueDate011.Text = ""
            ' Turning payroll off here sends control into the next If, so the payroll dates copied
            ' a moment ago are wiped too.
            chkPayroll011.Checked = False
        End If
        ' This If is checked separately from the letter check, so a checked letter with payroll
        ' turned off keeps its own dates but loses the payroll copies.
        If chkPayroll011.Checked = False Then
            txtPayrollPrint011.Text = ""
            txtPayrollDue011.Text = ""
        End If

        ' Slots 2 to 11 repeat the same two-step rule as slot 1: an unchecked letter clears its
        ' dates and payroll flag, and unchecked payroll clears the payroll dates.
        If chkLetter021.Checked = False Then
            txtToPrintDate021.Text = ""
            txtDueDate021.Text = ""
            chkPayroll021.Checked = False
        End If
        If chkPayroll021.Checked = False Then
            txtPayrollPrint021.Text = ""
            txtPayrollDue021.Text = ""
        End If
        If chkLetter031.Checked = False Then
            txtToPrintDate031.Text = ""
            txtDueDate031.Text = ""
            chkPayroll031.Checked = False
        End If
        If chkPayroll031.Checked = False Then
            txtPayrollPrint031.Text = ""
            txtPayrollDue031.Text = ""
        End If
        If chkLetter041.Checked = False Then
            txtToPrintDate041.Text = ""
            txtDueDate041.Text = ""
            chkPayroll041.Checked = False
        End If
        If chkPayroll041.Checked = False Then
            txtPayrollPrint041.Text = ""
            txtPayrollDue041.Text = ""
        End If
        If chkLetter051.Checked = False Then
            txtToPrintDate051.Text = ""
            txtDueDate051.Text = ""
            chkPayroll051.Checked = False
        End If
        If chkPayroll051.Checked = False Then
            txtPayrollPrint051.Text = ""
            txtPayrollDue051.Text = ""
        End If
        If chkLetter061.Checked = False Then
            txtToPrintDate061.Text = ""
            txtDueDate061.Text = ""
            chkPayroll061.Checked = False
        End If
        If chkPayroll061.Checked = False Then
            txtPayrollPrint061.Text = ""
            txtPayrollDue061.Text = ""
        End If
        If chkLetter071.Checked = False Then
            txtToPrintDate071.Text = ""
            txtDueDate071.Text = ""
            chkPayroll071.Checked = False
        End If
        If chkPayroll071.Checked = False Then
            txtPayrollPrint071.Text = ""
            txtPayrollDue071.Text = ""
        End If
        If chkLetter081.Checked = False Then
            txtToPrintDate081.Text = ""
            txtDueDate081.Text = ""
            chkPayroll081.Checked = False
        End If
        If chkPayroll081.Checked = False Then
            txtPayrollPrint081.Text = ""
            txtPayrollDue081.Text = ""
        End If
        If chkLetter091.Checked = False Then
            txtToPrintDate091.Text = ""
            txtDueDate091.Text = ""
            chkPayroll091.Checked = False
        End If
        If chkPayroll091.Checked = False Then
            txtPayrollPrint091.Text = ""
            txtPayrollDue091.Text = ""
        End If
        If chkLetter101.Checked = False Then
            txtToPrintDate101.Text = ""
            txtDueDate101.Text = ""
            chkPayroll101.Checked = False
        End If
        If chkPayroll101.Checked = False Then
            txtPayrollPrint101.Text = ""
            txtPayrollDue101.Text = ""
        End If
        If chkLetter111.Checked = False Then
            txtToPrintDate111.Text = ""
            txtDueDate111.Text = ""
            chkPayroll111.Checked = False
        End If
        If chkPayroll111.Checked = False Then
            txtPayrollPrint111.Text = ""
            txtPayrollDue111.Text = ""
        End If
        ' Letter 12 is the only slot whose unchecking also clears the last due date and the
        ' Neither box. Both belong to the final letter and are written as LastDueDate and Neither
        ' below.
        If chkLetter121.Checked = False Then
            txtToPrintDate121.Text = ""
            txtDueDate121.Text = ""
            txtLastDueDate1.Text = ""
            chkNeither1.Checked = False
            chkPayroll121.Checked = False
        End If
        If chkPayroll121.Checked = False Then
            txtPayrollPrint121.Text = ""
            txtPayrollDue121.Text = ""
        End If
        ' When no last due date is entered, it takes letter 12's due date. Because that due date
        ' was just cleared if letter 12 is unchecked, the last due date stays empty in that case.
        If txtLastDueDate1.Text = "" Then txtLastDueDate1.Text = txtDueDate121.Text

        ' The search includes the row that may have just been inserted above. Rows flagged
        ' NeedDelete are excluded, while rows where that flag is NULL still count as live.
        strSQL = "SELECT RecordID FROM DebtorLetters"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND IDNumber = '" & m_strDebtor1ID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
        ' m_strWhichRead "2" pairs with reading results from m_recSelect2 right after ReadData.
        ' The same pairing is used for the LetterTable search further down.
        m_strWhichRead = "2"
        ReadData()

        ' Every matching RecordID gets the same values. If duplicates exist for this account and
        ' debtor, all of them are overwritten alike, and each one gets its own DranoRenRI refresh.
        If m_recSelect2.Rows.Count > 0 Then
            For I As Long = 0 To m_recSelect2.Rows.Count - 1
                ' Trim strips padding from the key, so the WHERE clauses below compare against the
                ' bare ID.
                strRecordID = Trim(m_recSelect2.Rows(I).Item("RecordID").ToString)
                'Finally use his recordid number to update the record with all the form values:
                strSQL = "UPDATE DebtorLetters SET"
                ' Printed dates come from labels, not text boxes. They are written back unchanged,
                ' and a blank label is stored as an empty string, not NULL.
                strSQL = strSQL & " PrintedDateLetter1 = '" & lblPrintedDate011.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter2 = '" & lblPrintedDate021.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter3 = '" & lblPrintedDate031.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter4 = '" & lblPrintedDate041.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter5 = '" & lblPrintedDate051.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter6 = '" & lblPrintedDate061.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter7 = '" & lblPrintedDate071.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter8 = '" & lblPrintedDate081.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter9 = '" & lblPrintedDate091.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter10 = '" & lblPrintedDate101.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter11 = '" & lblPrintedDate111.Text & "'"
                strSQL = strSQL & ", PrintedDateLetter12 = '" & lblPrintedDate121.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter1 = '" & txtToPrintDate011.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter2 = '" & txtToPrintDate021.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter3 = '" & txtToPrintDate031.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter4 = '" & txtToPrintDate041.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter5 = '" & txtToPrintDate051.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter6 = '" & txtToPrintDate061.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter7 = '" & txtToPrintDate071.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter8 = '" & txtToPrintDate081.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter9 = '" & txtToPrintDate091.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter10 = '" & txtToPrintDate101.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter11 = '" & txtToPrintDate111.Text & "'"
                strSQL = strSQL & ", ToPrintDateLetter12 = '" & txtToPrintDate121.Text & "'"
                strSQL = strSQL & ", DueDateLetter1 = '" & txtDueDate011.Text & "'"
                strSQL = strSQL & ", DueDateLetter2 = '" & txtDueDate021.Text & "'"
                strSQL = strSQL & ", DueDateLetter3 = '" & txtDueDate031.Text & "'"
                strSQL = strSQL & ", DueDateLetter4 = '" & txtDueDate041.Text & "'"
                strSQL = strSQL & ", DueDateLetter5 = '" & txtDueDate051.Text & "'"
                strSQL = strSQL & ", DueDateLetter6 = '" & txtDueDate061.Text & "'"
                strSQL = strSQL & ", DueDateLetter7 = '" & txtDueDate071.Text & "'"
                strSQL = strSQL & ", DueDateLetter8 = '" & txtDueDate081.Text & "'"
                strSQL = strSQL & ", DueDateLetter9 = '" & txtDueDate091.Text & "'"
                strSQL = strSQL & ", DueDateLetter10 = '" & txtDueDate101.Text & "'"
                strSQL = strSQL & ", DueDateLetter11 = '" & txtDueDate111.Text & "'"
                strSQL = strSQL & ", DueDateLetter12 = '" & txtDueDate121.Text & "'"
                strSQL = strSQL & ", LastDueDate = '" & txtLastDueDate1.Text & "'"

                ' Concatenating a Boolean into a String in VB produces "True" or "False". Those
                ' words appear unquoted in the SQL as boolean literals, and the same holds for
                ' every .Checked value below.
                strSQL = strSQL & ", letter1 = " & chkLetter011.Checked
                strSQL = strSQL & ", letter2 = " & chkLetter021.Checked
                strSQL = strSQL & ", letter3 = " & chkLetter031.Checked
                strSQL = strSQL & ", letter4 = " & chkLetter041.Checked
                strSQL = strSQL & ", letter5 = " & chkLetter051.Checked
                strSQL = strSQL & ", letter6 = " & chkLetter061.Checked
                strSQL = strSQL & ", letter7 = " & chkLetter071.Checked
                strSQL = strSQL & ", letter8 = " & chkLetter081.Checked
                strSQL = strSQL & ", letter9 = " & chkLetter091.Checked
                strSQL = strSQL & ", letter10 = " & chkLetter101.Checked
                strSQL = strSQL & ", letter11 = " & chkLetter111.Checked
                strSQL = strSQL & ", letter12 = " & chkLetter121.Checked
                strSQL = strSQL & ", PayrollPrint1 = '" & txtPayrollPrint011.Text & "'"
                strSQL = strSQL & ", PayrollPrint2 = '" & txtPayrollPrint021.Text & "'"
                strSQL = strSQL & ", PayrollPrint3 = '" & txtPayrollPrint031.Text & "'"
                strSQL = strSQL & ", PayrollPrint4 = '" & txtPayrollPrint041.Text & "'"
                strSQL = strSQL & ", PayrollPrint5 = '" & txtPayrollPrint051.Text & "'"
                strSQL = strSQL & ", PayrollPrint6 = '" & txtPayrollPrint061.Text & "'"
                strSQL = strSQL & ", PayrollPrint7 = '" & txtPayrollPrint071.Text & "'"
                strSQL = strSQL & ", PayrollPrint8 = '" & txtPayrollPrint081.Text & "'"
                strSQL = strSQL & ", PayrollPrint9 = '" & txtPayrollPrint091.Text & "'"
                strSQL = strSQL & ", PayrollPrint10 = '" & txtPayrollPrint101.Text & "'"
                strSQL = strSQL & ", PayrollPrint11 = '" & txtPayrollPrint111.Text & "'"
                strSQL = strSQL & ", PayrollPrint12 = '" & txtPayrollPrint121.Text & "'"
                strSQL = strSQL & ", PayrollDue1 = '" & txtPayrollDue011.Text & "'"
                strSQL = strSQL & ", PayrollDue2 = '" & txtPayrollDue021.Text & "'"
                strSQL = strSQL & ", PayrollDue3 = '" & txtPayrollDue031.Text & "'"
                strSQL = strSQL & ", PayrollDue4 = '" & txtPayrollDue041.Text & "'"
                strSQL = strSQL & ", PayrollDue5 = '" & txtPayrollDue051.Text & "'"
                strSQL = strSQL & ", PayrollDue6 = '" & txtPayrollDue061.Text & "'"
                strSQL = strSQL & ", PayrollDue7 = '" & txtPayrollDue071.Text & "'"
                strSQL = strSQL & ", PayrollDue8 = '" & txtPayrollDue081.Text & "'"
                strSQL = strSQL & ", PayrollDue9 = '" & txtPayrollDue091.Text & "'"
                strSQL = strSQL & ", PayrollDue10 = '" & txtPayrollDue101.Text & "'"
                strSQL = strSQL & ", PayrollDue11 = '" & txtPayrollDue111.Text & "'"
                strSQL = strSQL & ", PayrollDue12 = '" & txtPayrollDue121.Text & "'"
                strSQL = strSQL & ", Payroll1 = " & chkPayroll011.Checked
                strSQL = strSQL & ", Payroll2 = " & chkPayroll021.Checked
                strSQL = strSQL & ", Payroll3 = " & chkPayroll031.Checked
                strSQL = strSQL & ", Payroll4 = " & chkPayroll041.Checked
                strSQL = strSQL & ", Payroll5 = " & chkPayroll051.Checked
                strSQL = strSQL & ", Payroll6 = " & chkPayroll061.Checked
                strSQL = strSQL & ", Payroll7 = " & chkPayroll071.Checked
                strSQL = strSQL & ", Payroll8 = " & chkPayroll081.Checked
                strSQL = strSQL & ", Payroll9 = " & chkPayroll091.Checked
                strSQL = strSQL & ", Payroll10 = " & chkPayroll101.Checked
                strSQL = strSQL & ", Payroll11 = " & chkPayroll111.Checked
                strSQL = strSQL & ", Payroll12 = " & chkPayroll121.Checked
                ' The last flags store which settlement option and which scheduling mode (days or
                ' monthly) are selected, so the screen can be rebuilt from this row later.
                strSQL = strSQL & ", SkipStatement = " & chkSkipStatement1.Checked
                strSQL = strSQL & ", Neither = " & chkNeither1.Checked
                strSQL = strSQL & ", rdoSettlePer = " & rdoSettlePer1.Checked
                strSQL = strSQL & ", rdoSettleDollar = " & rdoSettleDollar1.Checked
                strSQL = strSQL & ", LetterDays = " & rdoDays1.Checked
                ' Int(Val(...)) keeps the leading whole number. For example, "45" or "45.9"
                ' becomes 45 and an empty box becomes 0, so the SQL always gets a bare integer.
                strSQL = strSQL & ", NumberofDays = " & Int(Val(txtNumberofDays1.Text))
                strSQL = strSQL & ", LetterMonthly = " & rdoMonthly1.Checked

                ' "$0.00" is written onto the screen as well as used here, so CDec has a value to
                ' convert when the box was left empty.
                If txtPaymentAmount1.Text = "" Then txtPaymentAmount1.Text = "$0.00"
                strSQL = strSQL & ", PaymentAmount = '" & CDec(txtPaymentAmount1.Text) & "'"
                ' The percentage is stored exactly as text, after the earlier default and cap.
                strSQL = strSQL & ", LetterSettlePer = '" & txtLetterSettlePer1.Text & "'"
                ' With no settlement amount entered, the full current balance is stored as the
                ' settlement. The balance itself was defaulted to "0" earlier if blank.
                If txtLetterSettle1.Text = "" Then txtLetterSettle1.Text = lblCurrentBalance.Text
                strSQL = strSQL & ", LetterSettle = '" & txtLetterSettle1.Text & "'"
                strSQL = strSQL & ", Notes = '" & m_strTxtNotes1 & "'"
                strSQL = strSQL & ", PaymentStartDate = '" & txtPaymentStartDate1.Text & "'"
                strSQL = strSQL & ", LetterReviewDate = '" & txtLetterReviewDate1.Text & "'"
                ' Doubling each apostrophe keeps a name such as O'Neil from ending the quoted SQL
                ' literal.
                strSQL = strSQL & ", WhoAssigned = '" & Replace(lblWhoAssigned.Text, "'", "''") & "'"
                ' Now.ToUniversalTime is turned into text with the default date format, so
                ' RecordStamp is a UTC time in the current culture's format.
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                ' The OnlineID condition is repeated on every UPDATE and DELETE, so a RecordID is
                ' only matched within the current database's online ID.
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()

                ' When the account is not a judgment, all eight garnishment merge IDs and names
                ' for slots 18 to 25 are blanked. The second UPDATE then writes them back empty.
                If rdoJudgment.Checked = False Then
                    txtMergeGarnID181.Text = ""
                    txtMergeGarnID191.Text = ""
                    txtMergeGarnID201.Text = ""
                    txtMergeGarnID211.Text = ""
                    txtMergeGarnID221.Text = ""
                    txtMergeGarnID231.Text = ""
                    txtMergeGarnID241.Text = ""
                    txtMergeGarnID251.Text = ""
                    txtMergeGarnName181.Text = ""
                    txtMergeGarnName191.Text = ""
                    txtMergeGarnName201.Text = ""
                    txtMergeGarnName211.Text = ""
                    txtMergeGarnName221.Text = ""
                    txtMergeGarnName231.Text = ""
                    txtMergeGarnName241.Text = ""
                    txtMergeGarnName251.Text = ""
                End If

                ' This second UPDATE hits the same record as the first. It is built separately
                ' because each merge print date becomes either a quoted value or SQL Null, which
                ' lets empty dates be stored as NULL rather than as empty strings.
                strSQL = "UPDATE DebtorLetters SET"
                ' A string comparison with "" is true for any non-empty text, so the test means
                ' "has a date". The first assignment has no leading comma because it opens the SET
                ' list.
                If txtPrintDateMerge011.Text > "" Then
                    strSQL = strSQL & " PrintDateMerge01 = '" & txtPrintDateMerge011.Text & "'"
                Else
                    strSQL = strSQL & " PrintDateMerge01 = Null"
                End If
                If txtPrintDateMerge021.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge02 = '" & txtPrintDateMerge021.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge02 = Null"
                End If
                If txtPrintDateMerge031.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge03 = '" & txtPrintDateMerge031.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge03 = Null"
                End If
                If txtPrintDateMerge041.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge04 = '" & txtPrintDateMerge041.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge04 = Null"
                End If
                If txtPrintDateMerge051.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge05 = '" & txtPrintDateMerge051.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge05 = Null"
                End If
                If txtPrintDateMerge061.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge06 = '" & txtPrintDateMerge061.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge06 = Null"
                End If
                If txtPrintDateMerge071.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge07 = '" & txtPrintDateMerge071.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge07 = Null"
                End If
                If txtPrintDateMerge081.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge08 = '" & txtPrintDateMerge081.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge08 = Null"
                End If
                If txtPrintDateMerge091.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge09 = '" & txtPrintDateMerge091.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge09 = Null"
                End If
                If txtPrintDateMerge101.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge10 = '" & txtPrintDateMerge101.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge10 = Null"
                End If
                If txtPrintDateMerge111.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge11 = '" & txtPrintDateMerge111.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge11 = Null"
                End If
                If txtPrintDateMerge121.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge12 = '" & txtPrintDateMerge121.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge12 = Null"
                End If
                If txtPrintDateMerge131.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge13 = '" & txtPrintDateMerge131.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge13 = Null"
                End If
                If txtPrintDateMerge141.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge14 = '" & txtPrintDateMerge141.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge14 = Null"
                End If
                If txtPrintDateMerge151.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge15 = '" & txtPrintDateMerge151.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge15 = Null"
                End If
                If txtPrintDateMerge161.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge16 = '" & txtPrintDateMerge161.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge16 = Null"
                End If
                If txtPrintDateMerge171.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge17 = '" & txtPrintDateMerge171.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge17 = Null"
                End If
                ' From slot 18 to slot 25, a missing merge print date also clears that slot's
                ' garnishment ID and name. This keeps an ID from being saved for a merge that has
                ' no date.
                If txtPrintDateMerge181.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge18 = '" & txtPrintDateMerge181.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge18 = Null"
                    txtMergeGarnID181.Text = ""
                    txtMergeGarnName181.Text = ""
                End If
                If txtPrintDateMerge191.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge19 = '" & txtPrintDateMerge191.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge19 = Null"
                    txtMergeGarnID191.Text = ""
                    txtMergeGarnName191.Text = ""
                End If
                If txtPrintDateMerge201.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge20 = '" & txtPrintDateMerge201.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge20 = Null"
                    txtMergeGarnID201.Text = ""
                    txtMergeGarnName201.Text = ""
                End If
                If txtPrintDateMerge211.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge21 = '" & txtPrintDateMerge211.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge21 = Null"
                    txtMergeGarnID211.Text = ""
                    txtMergeGarnName211.Text = ""
                End If
                If txtPrintDateMerge221.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge22 = '" & txtPrintDateMerge221.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge22 = Null"
                    txtMergeGarnID221.Text = ""
                    txtMergeGarnName221.Text = ""
                End If
                If txtPrintDateMerge231.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge23 = '" & txtPrintDateMerge231.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge23 = Null"
                    txtMergeGarnID231.Text = ""
                    txtMergeGarnName231.Text = ""
                End If
                If txtPrintDateMerge241.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge24 = '" & txtPrintDateMerge241.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge24 = Null"
                    txtMergeGarnID241.Text = ""
                    txtMergeGarnName241.Text = ""
                End If
                If txtPrintDateMerge251.Text > "" Then
                    strSQL = strSQL & ", PrintDateMerge25 = '" & txtPrintDateMerge251.Text & "'"
                Else
                    strSQL = strSQL & ", PrintDateMerge25 = Null"
                    txtMergeGarnID251.Text = ""
                    txtMergeGarnName251.Text = ""
                End If

                ' The garnishment IDs are written after the merge-date checks so they reflect both
                ' clearings: the non-judgment clearing and the missing-date clearing. The
                ' garnishment names are cleared on screen but are not part of this statement.
                strSQL = strSQL & ", MergeGarnID18 = '" & txtMergeGarnID181.Text & "'"
                strSQL = strSQL & ", MergeGarnID19 = '" & txtMergeGarnID191.Text & "'"
                strSQL = strSQL & ", MergeGarnID20 = '" & txtMergeGarnID201.Text & "'"
                strSQL = strSQL & ", MergeGarnID21 = '" & txtMergeGarnID211.Text & "'"
                strSQL = strSQL & ", MergeGarnID22 = '" & txtMergeGarnID221.Text & "'"
                strSQL = strSQL & ", MergeGarnID23 = '" & txtMergeGarnID231.Text & "'"
                strSQL = strSQL & ", MergeGarnID24 = '" & txtMergeGarnID241.Text & "'"
                strSQL = strSQL & ", MergeGarnID25 = '" & txtMergeGarnID251.Text & "'"
                ' RecordStamp is set again, so the row's stamp reflects the later of the two
                ' updates.
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()

                ' WhichTable records which table a DranoRenRI entry refers to, because the same
                ' RecordID column is reused for DebtorLetters and LetterTable rows.
                strWhichTable = "DebtorLetters"
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                ' Only entries with an empty or NULL Tagged value are removed, so tagged entries
                ' for this record survive while untagged ones are replaced.
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()
                ' One entry is added for each index from 1 to the user count of the current
                ' database, with WhoFor taken from p_strOnlineUsers at that index. A count of 0 or
                ' less adds nothing.
                For shoUser As Short = 1 To RecoveryModule.p_shoOnlineUsers(RecoveryModule.p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineUsers(RecoveryModule.p_shoDataBase, shoUser) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If

        ' This search runs before any new LetterTable rows are inserted. Only rows left from
        ' earlier saves are found and flagged, never the ones this call creates.
        strSQL = "SELECT RecordID FROM LetterTable"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND IDNumber = '" & m_strDebtor1ID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
        m_strWhichRead = "2"
        ReadData()

        If m_recSelect2.Rows.Count > 0 Then
            For I As Long = 0 To m_recSelect2.Rows.Count - 1
                strRecordID = Trim(m_recSelect2.Rows(I).Item("RecordID").ToString)

                strSQL = "UPDATE LetterTable"
                ' Old letter rows are not deleted here. They are marked with NeedDelete, and that
                ' flag excludes them from the searches in this method. The complete new set is
                ' then inserted below.
                strSQL = strSQL & " SET NeedDelete = True"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()

                ' A flagged row still gets its DranoRenRI entries refreshed, the same way an
                ' updated DebtorLetters row does.
                strWhichTable = "LetterTable"
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()
                For shoUser As Short = 1 To RecoveryModule.p_shoOnlineUsers(RecoveryModule.p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineUsers(RecoveryModule.p_shoDataBase, shoUser) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If

        ' Steps 1 to 12 are the letter slots and steps 13 to 24 are the payroll slots in the same
        ' order. The step number is stored as LetterNumber, so payroll slot 3 becomes letter
        ' number 15.
        For I As Long = 1 To 24
            Dim intCreate As Short = 0
            ' Str puts a leading space before positive numbers, so without Trim the letter number
            ' would be stored as " 7" instead of "7". The exact "12" comparison further down
            ' depends on this too.
            Dim strLetterNumber As String = Trim(Str(I))

            Select Case I
                Case 1
                    ' A slot creates a row only if its print date is non-empty. After the blanking
                    ' earlier in the method, that means a checked letter with a date, or, for
                    ' payroll, checked letter and payroll boxes with a copied date.
                    If txtToPrintDate011.Text > "" Then
                        strSendLetters = txtToPrintDate011.Text
                        strLastDueDate = txtDueDate011.Text
                        intCreate = 1
                    End If
                Case 2
                    If txtToPrintDate021.Text > "" Then
                        strSendLetters = txtToPrintDate021.Text
                        strLastDueDate = txtDueDate021.Text
                        intCreate = 1
                    End If
                Case 3
                    If txtToPrintDate031.Text > "" Then
                        strSendLetters = txtToPrintDate031.Text
                        strLastDueDate = txtDueDate031.Text
                        intCreate = 1
                    End If
                Case 4
                    If txtToPrintDate041.Text > "" Then
                        strSendLetters = txtToPrintDate041.Text
                        strLastDueDate = txtDueDate041.Text
                        intCreate = 1
                    End If
                Case 5
                    If txtToPrintDate051.Text > "" Then
                        strSendLetters = txtToPrintDate051.Text
                        strLastDueDate = txtDueDate051.Text
                        intCreate = 1
                    End If
                Case 6
                    If txtToPrintDate061.Text > "" Then
                        strSendLetters = txtToPrintDate061.Text
                        strLastDueDate = txtDueDate061.Text
                        intCreate = 1
                    End If
                Case 7
                    If txtToPrintDate071.Text > "" Then
                        strSendLetters = txtToPrintDate071.Text
                        strLastDueDate = txtDueDate071.Text
                        intCreate = 1
                    End If
                Case 8
                    If txtToPrintDate081.Text > "" Then
                        strSendLetters = txtToPrintDate081.Text
                        strLastDueDate = txtDueDate081.Text
                        intCreate = 1
                    End If
                Case 9
                    If txtToPrintDate091.Text > "" Then
                        strSendLetters = txtToPrintDate091.Text
                        strLastDueDate = txtDueDate091.Text
                        intCreate = 1
                    End If
                Case 10
                    If txtToPrintDate101.Text > "" Then
                        strSendLetters = txtToPrintDate101.Text
                        strLastDueDate = txtDueDate101.Text
                        intCreate = 1
                    End If
                Case 11
                    If txtToPrintDate111.Text > "" Then
                        strSendLetters = txtToPrintDate111.Text
                        strLastDueDate = txtDueDate111.Text
                        intCreate = 1
                    End If
                Case 12
                    If txtToPrintDate121.Text > "" Then
                        strSendLetters = txtToPrintDate121.Text
                        strLastDueDate = txtDueDate121.Text
                        intCreate = 1
                    End If
                Case 13
                    ' Payroll slots read the payroll date boxes, which hold copies of the letter
                    ' dates made earlier in this method.
                    If txtPayrollPrint011.Text > "" Then
                        strSendLetters = txtPayrollPrint011.Text
                        strLastDueDate = txtPayrollDue011.Text
                        intCreate = 1
                    End If
                Case 14
                    If txtPayrollPrint021.Text > "" Then
                        strSendLetters = txtPayrollPrint021.Text
                        strLastDueDate = txtPayrollDue021.Text
                        intCreate = 1
                    End If
                Case 15
                    If txtPayrollPrint031.Text > "" Then
                        strSendLetters = txtPayrollPrint031.Text
                        strLastDueDate = txtPayrollDue031.Text
                        intCreate = 1
                    End If
                Case 16
                    If txtPayrollPrint041.Text > "" Then
                        strSendLetters = txtPayrollPrint041.Text
                        strLastDueDate = txtPayrollDue041.Text
                        intCreate = 1
                    End If
                Case 17
                    If txtPayrollPrint051.Text > "" Then
                        strSendLetters = txtPayrollPrint051.Text
                        strLastDueDate = txtPayrollDue051.Text
                        intCreate = 1
                    End If
                Case 18
                    If txtPayrollPrint061.Text > "" Then
                        strSendLetters = txtPayrollPrint061.Text
                        strLastDueDate = txtPayrollDue061.Text
                        intCreate = 1
                    End If
                Case 19
                    If txtPayrollPrint071.Text > "" Then
                        strSendLetters = txtPayrollPrint071.Text
                        strLastDueDate = txtPayrollDue071.Text
                        intCreate = 1
                    End If
                Case 20
                    If txtPayrollPrint081.Text > "" Then
                        strSendLetters = txtPayrollPrint081.Text
                        strLastDueDate = txtPayrollDue081.Text
                        intCreate = 1
                    End If
                Case 21
                    If txtPayrollPrint091.Text > "" Then
                        strSendLetters = txtPayrollPrint091.Text
                        strLastDueDate = txtPayrollDue091.Text
                        intCreate = 1
                    End If
                Case 22
                    If txtPayrollPrint101.Text > "" Then
                        strSendLetters = txtPayrollPrint101.Text
                        strLastDueDate = txtPayrollDue101.Text
                        intCreate = 1
                    End If
                Case 23
                    If txtPayrollPrint111.Text > "" Then
                        strSendLetters = txtPayrollPrint111.Text
                        strLastDueDate = txtPayrollDue111.Text
                        intCreate = 1
                    End If
                Case 24
                    If txtPayrollPrint121.Text > "" Then
                        strSendLetters = txtPayrollPrint121.Text
                        strLastDueDate = txtPayrollDue121.Text
                        intCreate = 1
                    End If
            End Select
            ' A new RecordID is generated for each created row before the INSERT is built, so
            ' every LetterTable row in this call gets its own key.
            If intCreate = 1 Then
                ' 999 is the NumberDays value stored when the days option is not selected.
                Dim numLetterNumberDays As Short = 999
                NewIDNumber()
                strSQL = "INSERT INTO LetterTable ("
                strSQL = strSQL & "AccountNumber"
                strSQL = strSQL & ", IdNumber"
                strSQL = strSQL & ", LetterNumber"
                strSQL = strSQL & ", Type"
                strSQL = strSQL & ", PaperType"
                ' When intCreate is 1, strSendLetters was just set from a non-empty print date, so
                ' this test always passes. PrintDate's column and value are added under the same
                ' condition, which keeps them paired.
                If strSendLetters > "" Then
                    strSQL = strSQL & ", PrintDate"
                End If
                ' A slot with a print date but no due date leaves out both the DueDate column and
                ' its value, so the column list and the VALUES list stay the same length.
                If strLastDueDate > "" Then
                    strSQL = strSQL & ", DueDate"
                End If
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
                strSQL = strSQL & ", '" & m_strDebtor1ID & "'"
                strSQL = strSQL & ", '" & strLetterNumber & "'"
                ' Type is 'C' when the collection option is selected and 'J' in every other case.
                ' PaperType is always '1'.
                If RdoCollection.Checked Then
                    strSQL = strSQL & ", 'C'"
                Else
                    strSQL = strSQL & ", 'J'"
                End If
                strSQL = strSQL & ", '1'"
                If strSendLetters > "" Then
                    strSQL = strSQL & ", '" & strSendLetters & "'"
                End If
                If strLastDueDate > "" Then
                    strSQL = strSQL & ", '" & strLastDueDate & "'"
                End If

                ' With the days option selected, each created row stores the whole number from the
                ' days box. For example, "30" gives 30 and an empty box gives 0.
                If rdoDays1.Checked Then
                    numLetterNumberDays = Int(Val(txtNumberofDays1.Text))
                End If
                ' The match is on "12" only, so with Neither checked the twelfth letter gets 0
                ' days. Payroll slot 12, numbered "24", keeps its normal value.
                If chkNeither1.Checked And strLetterNumber = "12" Then
                    numLetterNumberDays = 0
                End If

                strSQL = strSQL & ", " & numLetterNumberDays
                ' The mailing name and address come from form fields held for debtor 1, not from
                ' text boxes in this routine. They are copied onto each letter row as they stand
                ' when the save runs.
                strSQL = strSQL & ", '" & m_strTxtD_MAILNAME1 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_ADDRESS1 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_CITY1 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_State1 & "'"
                strSQL = strSQL & ", '" & m_strTxtD_Zip1 & "'"
                strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                ' The settlement values are the ones normalized at the top of the method and
                ' already stored on the DebtorLetters row, so both tables agree.
                strSQL = strSQL & ", '" & txtLetterSettlePer1.Text & "'"
                strSQL = strSQL & ", '" & txtLetterSettle1.Text & "'"
                strSQL = strSQL & ", '" & m_strTxtNotes1 & "'"
                strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                ' RecordID comes last in both lists and uses the ID produced by NewIDNumber at the
                ' start of this step.
                strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()

                strWhichTable = "LetterTable"
                ' The new row's key is reused so its DranoRenRI entries are refreshed just like
                ' those of the updated rows. The DELETE usually finds nothing, because the ID is
                ' new.
                strRecordID = m_strNewIDNumber
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                m_strSQL = strSQL
                WriteData()
                For shoUser As Short = 1 To RecoveryModule.p_shoOnlineUsers(RecoveryModule.p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & RecoveryModule.p_strOnlineUsers(RecoveryModule.p_shoDataBase, shoUser) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                    m_strSQL = strSQL
                    WriteData()
                Next
            End If
        Next

        ' Resetting the change flag marks debtor 1's letter page as saved. It runs only after
        ' every statement above has been issued.
        m_shoDebtor1LettersChanged = 0

        ' The cursor is restored only on this normal path. The lock exit at the top never changed
        ' it.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

End Class
