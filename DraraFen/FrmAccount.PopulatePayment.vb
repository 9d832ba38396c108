' Loads one account's payment data into the form and rebuilds its payment list. A Payment1 row is
' read either as a history snapshot, when m_strHistoryDate holds a date, or as the live row. Its
' slot 2–5 columns are copied into the Payment1 tab controls, and each slot's payer ID is resolved
' to a name through Debtors, falling back to Garnishees. Most reads go through ReadData, which
' gets its query in m_strSQL; after m_strWhichRead "1" the code reads m_recSelect1, and after "2"
' it reads m_recSelect2, so each lookup overwrites the previous result in that table. After the
' live/history handling, the history flags are cleared. The list then gets one fixed-width line
' for slot 5 followed by one line per Payment2 row.
Imports System.Data.OleDb

Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects m_strAccountNumber and p_strOnlineID(p_shoDataBase) to identify the account
    ''' beforehand. A non-empty m_strHistoryDate selects history mode for this call only, because
    ''' both history fields are reset partway through.
    ''' </summary>
    Private Sub PopulatePayment()
        Dim intPos1 As Long
        Dim shoPos2 As Short
        Dim strMonth As String
        Dim strDay As String
        Dim strDate As String
        Dim strPayment As String
        Dim strRebate As String
        Dim strAppInterest As String
        Dim strRecoveryFees As String
        Dim strCreditorFees As String
        Dim strCourtCosts As String
        Dim strAPR As String
        Dim strChangeRate As String
        Dim strAccountType As String
        Dim strRecordID As String
        Dim strTempDebtorPayments As String
        Dim strTemp As String
        Dim strDebtorPay(5) As String
        Dim strName As String
        Dim strFirst As String
        Dim strLast As String
        Dim strIDNumber As String
        Dim strSQL As String

        ' The wait cursor is put back to the default only at the very end of the method.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        strTempDebtorPayments = ""

        'Populate Payment1 Tab
        If m_strHistoryDate > "" Then
            ' History mode matches the snapshot date inside # delimiters, the Access date-literal
            ' form, so m_strHistoryDate must be a date string that the database can parse.
            strSQL = "SELECT Payment1.* FROM Payment1 WHERE HistoryDate = #" & m_strHistoryDate & "#"
            strSQL = strSQL & " AND AccountNumber = ?"
            ' Single quotes in the OnlineID are doubled so they stay inside the SQL literal; for
            ' example a'b becomes a''b.
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' Reopens the history connection when it is closed or broken, since the adapter below
            ' needs a usable connection.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
            m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)
            ' OleDb parameters bind by position, so this value fills the single ? in the query;
            ' the name given here is not used for matching.
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@AccountNumber", m_strAccountNumber)
            ' Fill adds rows to whatever the table already holds, so the table is cleared first;
            ' otherwise Rows(0) could belong to an earlier read.
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
        Else
            ' Live mode builds the same account filter as a quoted literal instead of a parameter,
            ' escaping quotes the same way as the OnlineID.
            strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            ' Records the current source line number for ReadData's use. Without debug symbols
            ' GetFileLineNumber returns 0.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()
        End If

        ' Only the first matching row is used. Every assignment below is skipped when its trimmed
        ' column is blank, so a control then keeps whatever text it already had.
        If m_recSelect1.Rows.Count > 0 Then
            ' Runs before any slot is written, because blank columns leave controls untouched.
            ClearPayment1()
            strTemp = Trim(m_recSelect1.Rows(0).Item("RecordID2").ToString)
            If strTemp > "" Then txtRecordID2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("RecordID3").ToString)
            If strTemp > "" Then txtRecordID3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("RecordID4").ToString)
            If strTemp > "" Then txtRecordID4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("RecordID5").ToString)
            If strTemp > "" Then txtRecordID5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastDate2").ToString)
            ' CDate parses the text under the current culture, and assigning the Date back to Text
            ' formats it as the culture's short date. A midnight value such as 3/7/2021 12:00:00
            ' AM displays as 3/7/2021, which is the shape the list-building code later expects.
            If strTemp > "" Then txtDate2.Text = CDate(strTemp)
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastDate3").ToString)
            If strTemp > "" Then txtDate3.Text = CDate(strTemp)
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastDate4").ToString)
            If strTemp > "" Then txtDate4.Text = CDate(strTemp)
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastDate5").ToString)
            If strTemp > "" Then txtDate5.Text = CDate(strTemp)

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastPayment2").ToString)
            If strTemp > "" Then txtPayment2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastPayment3").ToString)
            If strTemp > "" Then txtPayment3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastPayment4").ToString)
            If strTemp > "" Then txtPayment4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastPayment5").ToString)
            If strTemp > "" Then txtPayment5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("AppInterest5").ToString)
            ' Only slot 5's applied interest is kept, in m_decAppInterest(5). CDec raises on
            ' non-numeric text.
            If strTemp > "" Then m_decAppInterest(5) = CDec(strTemp)

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRebate2").ToString)
            If strTemp > "" Then txtRebate2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRebate3").ToString)
            If strTemp > "" Then txtRebate3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRebate4").ToString)
            If strTemp > "" Then txtRebate4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRebate5").ToString)
            If strTemp > "" Then txtRebate5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRecoveryFees2").ToString)
            If strTemp > "" Then txtRecoveryFees2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRecoveryFees3").ToString)
            If strTemp > "" Then txtRecoveryFees3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRecoveryFees4").ToString)
            If strTemp > "" Then txtRecoveryFees4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastRecoveryFees5").ToString)
            If strTemp > "" Then txtRecoveryFees5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCreditorFees2").ToString)
            If strTemp > "" Then txtCreditorFees2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCreditorFees3").ToString)
            If strTemp > "" Then txtCreditorFees3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCreditorFees4").ToString)
            If strTemp > "" Then txtCreditorFees4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCreditorFees5").ToString)
            If strTemp > "" Then txtCreditorFees5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCourtCosts2").ToString)
            If strTemp > "" Then txtCourtCosts2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCourtCosts3").ToString)
            If strTemp > "" Then txtCourtCosts3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCourtCosts4").ToString)
            If strTemp > "" Then txtCourtCosts4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCourtCosts5").ToString)
            If strTemp > "" Then txtCourtCosts5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAPR2").ToString)
            If strTemp > "" Then txtAPR2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAPR3").ToString)
            If strTemp > "" Then txtAPR3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAPR4").ToString)
            If strTemp > "" Then txtAPR4.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAPR5").ToString)
            If strTemp > "" Then txtAPR5.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAccountType2").ToString)
            If strTemp > "" Then txtAccountType2.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAccountType3").ToString)
            If strTemp > "" Then txtAccountType3.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAccountType4").ToString)
            If strTemp > "" Then txtAccountType4.Text = strTemp

            ' Slot 1's type is forced to J, or to C when RdoCollection is checked, and
            ' p_strAccountType follows it. Blank slots 2–4 take the same letter; for example, with
            ' collection checked and an empty slot 3, slot 3 shows C.
            txtAccountType1.Text = "J"
            p_strAccountType = "J"
            If txtAccountType2.Text = "" And RdoCollection.Checked = False Then txtAccountType2.Text = "J"
            If txtAccountType3.Text = "" And RdoCollection.Checked = False Then txtAccountType3.Text = "J"
            If txtAccountType4.Text = "" And RdoCollection.Checked = False Then txtAccountType4.Text = "J"
            If RdoCollection.Checked = True Then
                txtAccountType1.Text = "C"
                p_strAccountType = "C"
                If txtAccountType2.Text = "" Then txtAccountType2.Text = "C"
                If txtAccountType3.Text = "" Then txtAccountType3.Text = "C"
                If txtAccountType4.Text = "" Then txtAccountType4.Text = "C"
            End If

            ' Slot 5's type is read after the defaulting above, so a blank LastAccountType5 gets
            ' no J or C default.
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastAccountType5").ToString)
            If strTemp > "" Then txtAccountType5.Text = strTemp

            ' Each change-rate box is cleared first, then checked only when the column text equals
            ' TRUE in any letter case, which is how a stored boolean prints via ToString.
            chkChangeRate2.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0).Item("Lastchangerate2").ToString)
            If UCase(strTemp) = "TRUE" Then chkChangeRate2.Checked = True
            chkChangeRate3.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0).Item("Lastchangerate3").ToString)
            If UCase(strTemp) = "TRUE" Then chkChangeRate3.Checked = True
            chkChangeRate4.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0).Item("Lastchangerate4").ToString)
            If UCase(strTemp) = "TRUE" Then chkChangeRate4.Checked = True
            chkChangeRate5.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0).Item("Lastchangerate5").ToString)
            If UCase(strTemp) = "TRUE" Then chkChangeRate5.Checked = True

            strTemp = Trim(m_recSelect1.Rows(0).Item("LastInterestOwed").ToString)
            ' Val yields 0 for blank text and reads only the leading number, so "12.5abc" gives
            ' 12.5. These owed amounts go into index 5 of their arrays.
            m_decInterestOwed(5) = Val(strTemp)
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastPrincipalOwed").ToString)
            m_decPrincipalOwed(5) = Val(strTemp)
            strTemp = Trim(m_recSelect1.Rows(0).Item("LastCourtOwed").ToString)
            m_decCourtOwed(5) = Val(strTemp)

            strTemp = Trim(m_recSelect1.Rows(0).Item("NoteToSelf").ToString)
            If strTemp > "" Then txtNoteToSelf.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("PaidPreAssignment").ToString)
            If strTemp > "" Then txtPaidPreAssignment.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedPayments").ToString)
            If strTemp > "" Then txtSavedPayments.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedRebates").ToString)
            ' Saved rebates are reformatted as currency when present. A blank value shows the
            ' literal $0.00 whatever the culture.
            If strTemp > "" Then
                txtSavedRebates.Text = strTemp
                txtSavedRebates.Text = FormatCurrency(txtSavedRebates.Text)
            End If
            If strTemp = "" Then txtSavedRebates.Text = "$0.00"
            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedRecoveryFees").ToString)
            If strTemp > "" Then txtSavedRecoveryFees.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedCreditorFees").ToString)
            If strTemp > "" Then txtSavedCreditorFees.Text = strTemp
            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedCourtCosts").ToString)
            If strTemp > "" Then txtSavedCourtCosts.Text = strTemp


            strTemp = Trim(m_recSelect1.Rows(0).Item("SavedInterest").ToString)
            If strTemp > "" Then
                txtSavedInterest.Text = strTemp
                txtSavedInterest.Text = FormatCurrency(txtSavedInterest.Text)
            End If
            If strTemp = "" Then txtSavedInterest.Text = "$0.00"

            ' Both flag boxes start unchecked, so a missing or false column leaves them off.
            chkCollectionFee.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0).Item("CollectionFee").ToString)
            If UCase(strTemp) = "TRUE" Then chkCollectionFee.Checked = True

            chkAddFees.Checked = False
            ' AddFees' background copies lblCurrentBalance's when off and chkCollectionFee's when
            ' on, so its colour shows its state.
            chkAddFees.BackColor = lblCurrentBalance.BackColor
            strTemp = Trim(m_recSelect1.Rows(0).Item("AddFees").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkAddFees.Checked = True
                chkAddFees.BackColor = chkCollectionFee.BackColor
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("StateName").ToString)
            If strTemp > "" Then cboStateName.Text = strTemp

            ' Only indexes 2–5 of strDebtorPay are used. They hold payer IDs here and are replaced
            ' by display names in the loop below.
            strDebtorPay(2) = Trim(m_recSelect1.Rows(0).Item("DebtorPay2").ToString)
            strDebtorPay(3) = Trim(m_recSelect1.Rows(0).Item("DebtorPay3").ToString)
            strDebtorPay(4) = Trim(m_recSelect1.Rows(0).Item("DebtorPay4").ToString)
            strDebtorPay(5) = Trim(m_recSelect1.Rows(0).Item("DebtorPay5").ToString)

            strTemp = Trim(m_recSelect1.Rows(0).Item("DateOwed").ToString)
            If strTemp > "" Then txtDateOwed.Text = CDate(strTemp)

            ' For each slot 2–5 the payer ID is looked up in Debtors, skipping rows flagged
            ' NeedDelete, then in Garnishees if no debtor matched. When the ID matches neither,
            ' strDebtorPay keeps the raw ID and that slot's txtPaidBy box is not written.
            intPos1 = 2
            Do Until intPos1 > 5
                strSQL = "SELECT D_FIRST_NAME, D_LAST_NAME FROM Debtors"
                strSQL = strSQL & " WHERE IDNumber = '" & Replace(strDebtorPay(intPos1), "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "2"
                ReadData()
                ' On a debtor match the raw ID goes to the slot's txtPaidBy box first, because the
                ' array entry is overwritten with the name right after.
                If m_recSelect2.Rows.Count > 0 Then
                    Select Case intPos1
                        Case 2
                            txtPaidBy2.Text = strDebtorPay(intPos1)
                        Case 3
                            txtPaidBy3.Text = strDebtorPay(intPos1)
                        Case 4
                            txtPaidBy4.Text = strDebtorPay(intPos1)
                        Case 5
                            txtPaidBy5.Text = strDebtorPay(intPos1)
                    End Select
                    strFirst = Trim(m_recSelect2.Rows(0).Item("D_FIRST_NAME").ToString)
                    strLast = Trim(m_recSelect2.Rows(0).Item("D_LAST_NAME").ToString)
                    ' The name is built as last name, then ", " and the first name only when a
                    ' first name exists. Last plus First gives "Last, First", while Last with a
                    ' blank first name gives just "Last".
                    strName = strLast
                    If strFirst > "" Then strName = strName & ", "
                    strDebtorPay(intPos1) = strName & strFirst
                End If
                ' Tests the same debtor result as above, since no other read runs in between; the
                ' Garnishees query replaces m_recSelect2 only in this branch.
                If m_recSelect2.Rows.Count = 0 Then
                    strSQL = "SELECT FullName FROM Garnishees"
                    strSQL = strSQL & " WHERE IDNumber = '"
                    strSQL = strSQL & Replace(strDebtorPay(intPos1), "'", "''") & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then
                        Select Case intPos1
                            Case 2
                                txtPaidBy2.Text = strDebtorPay(intPos1)
                            Case 3
                                txtPaidBy3.Text = strDebtorPay(intPos1)
                            Case 4
                                txtPaidBy4.Text = strDebtorPay(intPos1)
                            Case 5
                                txtPaidBy5.Text = strDebtorPay(intPos1)
                        End Select
                        ' A garnishee's FullName replaces the ID only after the ID has been copied
                        ' to txtPaidBy.
                        strDebtorPay(intPos1) = Trim(m_recSelect2.Rows(0).Item("FullName").ToString)
                    End If
                End If
                intPos1 = intPos1 + 1
            Loop
        End If

        ' A live account with no Payment1 row gets one created through InsertPayment1.
        If m_strHistoryDate = "" Then
            If m_recSelect1.Rows.Count = 0 Then InsertPayment1()
        End If
        ' In history mode a missing snapshot only produces a message. The wording differs when
        ' m_shoCurrentHistory is 1.
        If m_recSelect1.Rows.Count = 0 And m_strHistoryDate > "" Then
            If m_shoCurrentHistory = 1 Then
                MsgBox("You selected the current record for your restore. The record was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", vbCritical)
            Else
                MsgBox("The record that you selected was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", vbCritical)
            End If
        End If
        ' UpdatePayments runs in every history-mode call, whether or not the snapshot row was
        ' found.
        If m_strHistoryDate > "" Then UpdatePayments()

        ' The combos show the resolved names, or the raw ID when unresolved. When no Payment1 row
        ' was read the array entries are Nothing, and the combos become empty.
        cboDebtorPay2.Text = strDebtorPay(2)
        cboDebtorPay3.Text = strDebtorPay(3)
        cboDebtorPay4.Text = strDebtorPay(4)
        cboDebtorPay5.Text = strDebtorPay(5)

        'Populate Expense Tab
        If m_strHistoryDate = "" Then PopulateExpenses()

        ' Clearing both history fields here makes the next call, and the Payment2 read below, use
        ' live data. It must follow the history-mode checks above, which depend on these values.
        m_strHistoryDate = ""
        m_shoCurrentHistory = 0

        'Populate Payment2 Tab
        LstDebtorPayments.Items.Clear()

        ' Slot 5 is shown as the first list line, built from the Payment1 controls rather than a
        ' Payment2 row; its line ends in #123.
        If txtDate5.Text > "" Then
            ' The fallback date only matters when the text trims to blank. The date is then
            ' converted the same way as the stored dates.
            strDate = "1/1/2000"
            strTemp = Trim(txtDate5.Text)
            If strTemp > "" Then strDate = CDate(strTemp)
            strPayment = Trim(txtPayment5.Text)
            strRebate = Trim(txtRebate5.Text)
            strRecoveryFees = Trim(txtRecoveryFees5.Text)
            strCreditorFees = Trim(txtCreditorFees5.Text)
            strCourtCosts = Trim(txtCourtCosts5.Text)
            strAPR = Trim(txtAPR5.Text)
            strChangeRate = "False"
            If chkChangeRate5.Checked = True Then strChangeRate = "True"
            strAccountType = Trim(txtAccountType5.Text)
            strRecordID = "123"
            strAppInterest = "N/A"
            ' txtPaidBy5 holds an ID only when the slot loop above resolved it. Otherwise it keeps
            ' its earlier text, and the lookups below find no name.
            strIDNumber = Trim(txtPaidBy5.Text)
            strName = ""
            strSQL = "SELECT D_FIRST_NAME, D_LAST_NAME FROM Debtors"
            strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()
            If m_recSelect2.Rows.Count > 0 Then
                strFirst = Trim(m_recSelect2.Rows(0).Item("D_FIRST_NAME").ToString)
                strLast = Trim(m_recSelect2.Rows(0).Item("D_LAST_NAME").ToString)
                strName = strLast
                If strFirst > "" Then strName = strName & ", "
                strName = strName & strFirst
            End If
            If m_recSelect2.Rows.Count = 0 Then
                strSQL = "SELECT FullName FROM Garnishees"
                strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "2"
                ReadData()
                If m_recSelect2.Rows.Count > 0 Then
                    strName = Trim(m_recSelect2.Rows(0).Item("FullName").ToString)
                End If
            End If
            Try
                ' Turns a m/d/yyyy date into yyyy/mm/dd so the column sorts as text. Dropping the
                ' last five characters (/yyyy) leaves month/day; for example 3/7/2021 gives 3/7,
                ' the slash is at position 2, the month pads to 03, the day to 07, and the result
                ' is 2021/03/07. A date with no slash makes Left get -1, which raises and shows
                ' the message while strDate stays unconverted.
                strTemp = Strings.Left(strDate, Len(strDate) - 5)
                shoPos2 = InStr(strTemp, "/")
                strMonth = "0" & Strings.Left(strTemp, shoPos2 - 1)
                strMonth = Strings.Right(strMonth, 2)
                strDay = "0" & Strings.Right(strTemp, Len(strTemp) - shoPos2)
                strDay = Strings.Right(strDay, 2)
                strDate = Strings.Right(strDate, 4) & "/" & strMonth & "/" & strDay
            Catch ex As Exception
                MsgBox("Error 1")
            End Try
            Try
                'Add the date for the record
                strTempDebtorPayments = Space(1) & strDate & Space(15)
                strTempDebtorPayments = Strings.Left(strTempDebtorPayments, 11)
                'Add the payment for the record
                strTemp = FormatCurrency(strPayment)
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strTemp)) & FormatCurrency(strPayment)
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strRebate))) & FormatCurrency(strRebate)
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strRecoveryFees))) & FormatCurrency(strRecoveryFees)
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strCreditorFees))) & FormatCurrency(strCreditorFees)
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strCourtCosts))) & FormatCurrency(strCourtCosts)

                ' The next two columns carry these literal words, right-aligned in 15: AppInterest
                ' gets 4 spaces and Interest Since gets 1. Any value read into strAppInterest
                ' earlier is overwritten here.
                strAppInterest = "AppInterest"
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strAppInterest)) & strAppInterest

                strAppInterest = "Interest Since"
                strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strAppInterest)) & strAppInterest
            Catch ex As Exception
                MsgBox("Error 2")
            End Try
            ' APR is right-aligned in 7 characters. An APR longer than 7 makes Space raise, the
            ' Catch shows the message, and the rest of the line is skipped.
            Try
                'Add the APR for the record
                strTempDebtorPayments = strTempDebtorPayments & Space(7 - Len(strAPR)) & strAPR
                'Add the changerate for the record
                If UCase(strChangeRate) = UCase("true") Then
                    strChangeRate = "Yes"
                Else
                    ' Yes and " No" are both three characters, so the change-rate column keeps the
                    ' same width either way, framed by three spaces on each side.
                    strChangeRate = " No"
                End If
                strTempDebtorPayments = strTempDebtorPayments & Space(3) & strChangeRate & Space(3)
                'Add the paid by for the record
                strName = strName & Space(35)
                ' Padding with 35 spaces and cutting to 35 always leaves exactly 35 characters.
                ' The Space call on the next line therefore adds nothing, and the name sits
                ' left-aligned in its column.
                If Len(strName) > 35 Then strName = Strings.Left(strName, 35)
                strTempDebtorPayments = strTempDebtorPayments & Space(35 - Len(strName)) & strName
                'Add the account type for the record
                strTempDebtorPayments = strTempDebtorPayments & Space(3) & strAccountType
                'Add the record ID for the record
                strTempDebtorPayments = strTempDebtorPayments & Space(1) & "#" & strRecordID
            Catch ex As Exception
                MsgBox("error 3")
            End Try

            ' The line is added even when a Catch cut it short, so a malformed value still yields
            ' a partial line.
            LstDebtorPayments.Items.Add(strTempDebtorPayments)
        End If

        ' Lists Payment2 rows for the account that are not flagged NeedDelete, newest PaymentDate
        ' first, so the lines below follow slot 5 in that order.
        strSQL = "SELECT Payment2.* FROM Payment2 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " ORDER BY PaymentDate Desc;"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For intPos1 = 0 To m_recSelect1.Rows.Count - 1
                ' A blank PaymentDate falls back to 1/1/2000, which shows as 2000/01/01.
                strDate = "1/1/2000"
                strTemp = Trim(m_recSelect1.Rows(intPos1).Item("PaymentDate").ToString)
                If strTemp > "" Then strDate = CDate(strTemp)
                strPayment = Trim(m_recSelect1.Rows(intPos1).Item("Payment").ToString)
                strRebate = Trim(m_recSelect1.Rows(intPos1).Item("Rebate").ToString)
                strRecoveryFees = Trim(m_recSelect1.Rows(intPos1).Item("Recovery_Fees").ToString)
                ' The creditor-fees column comes from the OJC_Fees field.
                strCreditorFees = Trim(m_recSelect1.Rows(intPos1).Item("OJC_Fees").ToString)
                strCourtCosts = Trim(m_recSelect1.Rows(intPos1).Item("Court_Costs").ToString)
                strAPR = Trim(m_recSelect1.Rows(intPos1).Item("APR").ToString)
                strChangeRate = Trim(m_recSelect1.Rows(intPos1).Item("ChangeRate").ToString)
                strAccountType = Trim(m_recSelect1.Rows(intPos1).Item("AccountType").ToString)
                ' The record ID is appended after # at the end of the line, so the line's tail
                ' identifies its Payment2 row.
                strRecordID = Trim(m_recSelect1.Rows(intPos1).Item("RecordID").ToString)
                strAppInterest = Trim(m_recSelect1.Rows(intPos1).Item("AppInterest").ToString)
                ' The payer name for each row is resolved by the same Debtors-then-Garnishees
                ' lookup as slot 5. A row whose ID matches neither table gets a blank 35-character
                ' name column.
                strIDNumber = Trim(m_recSelect1.Rows(intPos1).Item("IDNumber").ToString)
                strName = ""
                strSQL = "SELECT D_FIRST_NAME, D_LAST_NAME FROM Debtors"
                strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "2"
                ReadData()
                If m_recSelect2.Rows.Count > 0 Then
                    strFirst = Trim(m_recSelect2.Rows(0).Item("D_FIRST_NAME").ToString)
                    strLast = Trim(m_recSelect2.Rows(0).Item("D_LAST_NAME").ToString)
                    strName = strLast
                    If strFirst > "" Then strName = strName & ", "
                    strName = strName & strFirst
                End If
                If m_recSelect2.Rows.Count = 0 Then
                    strSQL = "SELECT FullName FROM Garnishees"
                    strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then
                        strName = Trim(m_recSelect2.Rows(0).Item("FullName").ToString)
                    End If
                End If
                Try
                    ' Same m/d/yyyy to yyyy/mm/dd conversion as for slot 5, applied per row. A
                    ' failure leaves this row's date unconverted and shows Error 4.
                    strTemp = Strings.Left(strDate, Len(strDate) - 5)
                    shoPos2 = InStr(strTemp, "/")
                    strMonth = "0" & Strings.Left(strTemp, shoPos2 - 1)
                    strMonth = Strings.Right(strMonth, 2)
                    strDay = "0" & Strings.Right(strTemp, Len(strTemp) - shoPos2)
                    strDay = Strings.Right(strDay, 2)
                    strDate = Strings.Right(strDate, 4) & "/" & strMonth & "/" & strDay
                Catch ex As Exception
                    MsgBox("Error 4")
                End Try
                Try
                    'Add the date for the record
                    strTempDebtorPayments = Space(1) & strDate & Space(15)
                    ' Same 11-character date column as the slot 5 line, so every list line lines
                    ' up.
                    strTempDebtorPayments = Strings.Left(strTempDebtorPayments, 11)
                    'Add the payment for the record
                    strTemp = FormatCurrency(strPayment)
                    ' Money columns use the same 15-character right alignment. A blank amount
                    ' raises in FormatCurrency and ends this block for the row.
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strTemp)) & FormatCurrency(strPayment)
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strRebate))) & FormatCurrency(strRebate)
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strRecoveryFees))) & FormatCurrency(strRecoveryFees)
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strCreditorFees))) & FormatCurrency(strCreditorFees)
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(FormatCurrency(strCourtCosts))) & FormatCurrency(strCourtCosts)

                    strAppInterest = "AppInterest"
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strAppInterest)) & strAppInterest

                    strAppInterest = "Interest Since"
                    strTempDebtorPayments = strTempDebtorPayments & Space(15 - Len(strAppInterest)) & strAppInterest
                Catch ex As Exception
                    MsgBox("Error 5")
                End Try
                Try
                    'Add the APR for the record
                    strTempDebtorPayments = strTempDebtorPayments & Space(7 - Len(strAPR)) & strAPR
                    'Add the changerate for the record
                    If UCase(strChangeRate) = UCase("true") Then
                        strChangeRate = "Yes"
                    Else
                        strChangeRate = " No"
                    End If
                    strTempDebtorPayments = strTempDebtorPayments & Space(3) & strChangeRate & Space(3)
                    'Add the paid by for the record
                    strName = strName & Space(35)
                    ' The name is fixed at 35 characters as in the slot 5 line, so the type and #
                    ' record ID always start at the same offset.
                    If Len(strName) > 35 Then strName = Strings.Left(strName, 35)
                    strTempDebtorPayments = strTempDebtorPayments & Space(35 - Len(strName)) & strName
                    'Add the account type for the record
                    strTempDebtorPayments = strTempDebtorPayments & Space(3) & strAccountType
                    'Add the record ID for the record
                    strTempDebtorPayments = strTempDebtorPayments & Space(1) & "#" & strRecordID
                Catch ex As Exception
                    MsgBox("error 6")
                End Try

                ' Each row's line is added even when a Catch cut it short.
                LstDebtorPayments.Items.Add(strTempDebtorPayments)
            Next
        End If

        ' Restores the default cursor set to wait at the start. Only a normal finish reaches this
        ' line.
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

End Class
