' Saves the account's payment screen by building SQL statements from the form's controls and
' handing each one to a write or read helper. SavePayment first stamps and inserts history rows
' keyed by a single UTC timestamp and validates the fifth payment slot. It then runs two four-pass
' loops that update the same Payment1 and payment1H rows with the screen's figures. Last, it
' queues change records in DranoRenRI for the account, its active letters and any matching
' garnishments. Before every helper call, the statement is stored in m_strSQL and the current
' source line in m_strErrorLine. SqlQuoted doubles apostrophes for text placed inside quoted
' literals.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the save in a fixed order: history stamping and inserts, input clean-up, two update
    ''' loops, DranoRenRI entries, letter balances, then garnishments. The update passes find their
    ''' rows by the timestamp written in the first loop, so that loop must run first.
    ''' </summary>
    Private Sub SavePayment()
        ' A value of 1 in m_shoIsLockedJ skips the save. The cursor is not changed, nothing is
        ' written, and m_shoPaymentChanged keeps its value because the reset at the end is never
        ' reached.
        If m_shoIsLockedJ = 1 Then
            Exit Sub
        End If

        ' The wait cursor is put back only by the last lines of the method. The early exit above
        ' returns before this line, so it needs no restore.
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""
        Dim strWorkRecord(5) As String
        Dim strTemp As String
        Dim lngX As Long
        Dim lngY As Long
        Dim decTemp As Decimal
        Dim strChar As String
        Dim strTempLine As String
        Dim strWorkTemp As String
        Dim strNote As String
        ' The clock is read once, so every history row inserted below and every HistoryDate filter
        ' in the later update passes carry the identical value. Reading the clock again for a
        ' filter would give a different time, and that update would match none of the rows just
        ' inserted.
        Dim datNow As Date = DateTime.UtcNow
        Dim strHistoryArray(200) As String
        Dim shoWho As Short
        Dim strTable As String
        Dim strID As String

        'CAUSE A RAPID BACKUP
        m_strPayment1RestoreID = Trim(CStr(datNow))
        lngX = 1

        ' Three passes, one per store. Pass 1 sets HistoryDate to datNow on the account's existing
        ' Payment1 rows through WriteData. Pass 2 inserts a new Payment1 row with that date
        ' through WriteLocalHistory. Pass 3 inserts one payment1H row per online user through
        ' WriteMain. The first three passes of each update loop below look these rows up by the
        ' same datNow.
        Do Until lngX > 3
            Select Case lngX
                Case 1
                    ' Every Payment1 row for this account and OnlineID gets the new HistoryDate.
                    ' This is what lets pass 1 of each update loop find them again with
                    ' HistoryDate = datNow.
                    strSQL = "UPDATE Payment1 SET HistoryDate = '" & datNow & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' A stack frame built with file information gives the source line of this
                    ' statement, which is kept in m_strErrorLine alongside the SQL text.
                    ' GetFileLineNumber returns 0 when line information is not available.
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()

                Case 2
                    strSQL = "INSERT INTO Payment1 ("
                    strSQL = strSQL & "AccountNumber, HistoryDate, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & m_strAccountNumber & "'"
                    strSQL = strSQL & ", '" & datNow & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()

                Case 3
                    ' Loops over users 1 to p_shoOnlineUsers for the current database, so a count
                    ' of zero inserts nothing. The statement text is built for every user, whether
                    ' or not it is then written.
                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO Payment1H ("
                        strSQL = strSQL & "AccountNumber, HistoryDate, OnlineID, WhoFor"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & m_strAccountNumber & "'"
                        strSQL = strSQL & ", '" & datNow & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWho) & "'"
                        strSQL = strSQL & ");"
                        ' The company's own ID gets no payment1H row; every other online user gets
                        ' one.
                        If p_strOnlineUsers(p_shoDataBase, shoWho) <> p_strCompanyID Then
                            'PERFORM FILE UPDATE IF APPROPRIATE
                            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            ' Even for a qualifying user, nothing is written while p_shoStopWriteH
                            ' is nonzero. m_strSQL still holds the unsent statement in that case.
                            If p_shoStopWriteH = 0 Then
                                WriteMain()
                            End If
                        End If
                    Next shoWho
            End Select
            lngX = lngX + 1
        Loop

        'SAVE CURRENT PAYMENTS TO ARRAY
        strHistoryArray(1) = Trim(txtNoteToSelf.Text)

        ' The loop covers index 1 only, so only the note text is escaped. Each apostrophe is
        ' doubled by copying the text one character at a time: Bob's note becomes Bob''s note. The
        ' result is written into NoteToSelf without SqlQuoted, so running it through SqlQuoted as
        ' well would double the quotes a second time.
        For lngY = 1 To 1
            strTempLine = strHistoryArray(lngY)
            If InStr(strTempLine, "'") > 0 Then
                strWorkTemp = ""
                For lngX = 1 To Len(strTempLine)
                    strChar = Mid(strTempLine, lngX, 1)
                    If strChar = "'" Then
                        strWorkTemp = strWorkTemp & "'"
                    End If
                    strWorkTemp = strWorkTemp & strChar
                Next lngX
                strHistoryArray(lngY) = strWorkTemp
            End If
        Next lngY

        strNote = strHistoryArray(1)

        'LOAD EMPTY APPROPRIATE FIELDS WITH ZERO DOLLARS
        If lblTotalInterest.Text = "" Then
            ' Each blank totals label, in this check and the fifteen that follow, is set to $0.00.
            ' This gives the CDec and FormatCurrency calls in the second update loop a number to
            ' convert instead of an empty string, which CDec cannot convert. Labels that already
            ' hold text are left as they are.
            lblTotalInterest.Text = "$0.00"
        End If
        If lblInterestPaid2Date.Text = "" Then
            lblInterestPaid2Date.Text = "$0.00"
        End If
        If lblPrincipalPaid2Date.Text = "" Then
            lblPrincipalPaid2Date.Text = "$0.00"
        End If
        If lblTotalPayments.Text = "" Then
            lblTotalPayments.Text = "$0.00"
        End If
        If lblCostsFeesExpenses.Text = "" Then
            lblCostsFeesExpenses.Text = "$0.00"
        End If
        If lblAdjCostsFeesExpenses.Text = "" Then
            lblAdjCostsFeesExpenses.Text = "$0.00"
        End If
        If lblCostsExpenses.Text = "" Then
            lblCostsExpenses.Text = "$0.00"
        End If
        If lblAdjCostsExpenses.Text = "" Then
            lblAdjCostsExpenses.Text = "$0.00"
        End If
        If lblOwedCostsFeesExpenses.Text = "" Then
            lblOwedCostsFeesExpenses.Text = "$0.00"
        End If
        If lblAdjOwedCostsFeesExpenses.Text = "" Then
            lblAdjOwedCostsFeesExpenses.Text = "$0.00"
        End If
        If lblOwedCostsExpenses.Text = "" Then
            lblOwedCostsExpenses.Text = "$0.00"
        End If
        If lblAdjOwedCostsExpenses.Text = "" Then
            lblAdjOwedCostsExpenses.Text = "$0.00"
        End If
        If lblPaidCostsFeesExpenses.Text = "" Then
            lblPaidCostsFeesExpenses.Text = "$0.00"
        End If
        If lblAdjPaidCostsFeesExpenses.Text = "" Then
            lblAdjPaidCostsFeesExpenses.Text = "$0.00"
        End If
        If lblPaidCostsExpenses.Text = "" Then
            lblPaidCostsExpenses.Text = "$0.00"
        End If
        If lblAdjPaidCostsExpenses.Text = "" Then
            lblAdjPaidCostsExpenses.Text = "$0.00"
        End If

        ' Only the slot-5 amounts are checked here; slots 1 to 4 go straight to CDec later. A
        ' numeric entry is rewritten in the culture's currency format, for example 25 becomes
        ' $25.00 under a US culture. A non-numeric entry shows a message listing all five slot-5
        ' values, built before the reset so the bad value is visible. Only that one field is then
        ' set to $0.00. Each bad field raises its own separate message.
        If IsNumeric(txtPayment5.Text) Then
            txtPayment5.Text = FormatCurrency(txtPayment5.Text, , , , )
        Else
            MsgBox("Write this down: There is a problem with your Payment dated " & txtDate5.Text & "    Payment: " & txtPayment5.Text & "    Rebate: " & txtRebate5.Text & "    Recovery Fees: " & txtRecoveryFees5.Text & "    Creditor Fees: " & txtCreditorFees5.Text & "    Court Costs: " & txtCourtCosts5.Text & "      Whichever field has a bad value will be deleted. Go to the View All Payments Screen to correct this!", vbCritical)
            txtPayment5.Text = "$0.00"
        End If
        If IsNumeric(txtRebate5.Text) Then
            txtRebate5.Text = FormatCurrency(txtRebate5.Text, , , , )
        Else
            MsgBox("Write this down: There is a problem with your Payment dated " & txtDate5.Text & "    Payment: " & txtPayment5.Text & "    Rebate: " & txtRebate5.Text & "    Recovery Fees: " & txtRecoveryFees5.Text & "    Creditor Fees: " & txtCreditorFees5.Text & "    Court Costs: " & txtCourtCosts5.Text & "      Whichever field has a bad value will be deleted. Go to the View All Payments Screen to correct this!", vbCritical)
            txtRebate5.Text = "$0.00"
        End If
        If IsNumeric(txtRecoveryFees5.Text) Then
            txtRecoveryFees5.Text = FormatCurrency(txtRecoveryFees5.Text, , , , )
        Else
            MsgBox("Write this down: There is a problem with your Payment dated " & txtDate5.Text & "    Payment: " & txtPayment5.Text & "    Rebate: " & txtRebate5.Text & "    Recovery Fees: " & txtRecoveryFees5.Text & "    Creditor Fees: " & txtCreditorFees5.Text & "    Court Costs: " & txtCourtCosts5.Text & "      Whichever field has a bad value will be deleted. Go to the View All Payments Screen to correct this!", vbCritical)
            txtRecoveryFees5.Text = "$0.00"
        End If
        If IsNumeric(txtCreditorFees5.Text) Then
            txtCreditorFees5.Text = FormatCurrency(txtCreditorFees5.Text, , , , )
        Else
            MsgBox("Write this down: There is a problem with your Payment dated " & txtDate5.Text & "    Payment: " & txtPayment5.Text & "    Rebate: " & txtRebate5.Text & "    Recovery Fees: " & txtRecoveryFees5.Text & "    Creditor Fees: " & txtCreditorFees5.Text & "    Court Costs: " & txtCourtCosts5.Text & "      Whichever field has a bad value will be deleted. Go to the View All Payments Screen to correct this!", vbCritical)
            txtCreditorFees5.Text = "$0.00"
        End If
        If IsNumeric(txtCourtCosts5.Text) Then
            txtCourtCosts5.Text = FormatCurrency(txtCourtCosts5.Text, , , , )
        Else
            MsgBox("Write this down: There is a problem with your Payment dated " & txtDate5.Text & "    Payment: " & txtPayment5.Text & "    Rebate: " & txtRebate5.Text & "    Recovery Fees: " & txtRecoveryFees5.Text & "    Creditor Fees: " & txtCreditorFees5.Text & "    Court Costs: " & txtCourtCosts5.Text & "      Whichever field has a bad value will be deleted. Go to the View All Payments Screen to correct this!", vbCritical)
            txtCourtCosts5.Text = "$0.00"
        End If

        ' If either flag is set, this makes sure the account has a Payment1 row reachable over the
        ' M connection before the fourth pass of each update loop. That pass matches on
        ' AccountNumber and OnlineID alone and would otherwise change nothing.
        If m_shoIsGarnishMarked = 1 Or chkMarked.Checked = True Then
            strSQL = "SELECT AccountNumber FROM Payment1 WHERE AccountNumber = '" & m_strAccountNumber & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' The connection is reopened only when its state is Closed or Broken. Any other state,
            ' such as Open, is used as it is.
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            ' m_strWhichRead is set to M before ReadDataM, and the result is then read from
            ' m_recSelectM.
            m_strWhichRead = "M"
            ReadDataM()
            ' Zero rows means the account has no row yet. A bare row holding only AccountNumber
            ' and OnlineID is inserted, and the update loops below fill in the other columns.
            If m_recSelectM.Rows.Count = 0 Then
                strSQL = "INSERT INTO Payment1 (AccountNumber, OnlineID) VALUES"
                strSQL = strSQL & " ('" & m_strAccountNumber & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteDataM()
            End If
        End If

        lngX = 1

        ' Four passes send the same set of columns to four targets. Pass 1 goes to Payment1
        ' through WriteData, pass 2 to Payment1 through WriteLocalHistory, pass 3 to payment1H
        ' through WriteMain, and pass 4 to Payment1 through both WriteDataM and WriteDataW. Passes
        ' 1 to 3 filter on HistoryDate = datNow, so they reach only the rows stamped or inserted
        ' in the first loop. Pass 4 has no date filter, so it updates every row for the account
        ' and OnlineID.
        Do Until lngX > 4
            Select Case lngX
                Case 1
                    strSQL = "UPDATE payment1 SET"
                Case 2
                    strSQL = "UPDATE payment1 SET"
                Case 3
                    strSQL = "UPDATE payment1H SET"
                Case 4
                    strSQL = "UPDATE payment1 SET"
            End Select
            ' txtCurrentDate text is stored as typed, only apostrophe-escaped; it is not converted
            ' to a date here.
            strSQL = strSQL & " CurrentDate = '" & SqlQuoted(txtCurrentDate.Text) & "'"
            ' Pass 4 stores these amounts as currency-formatted strings, for example 1234.5
            ' becomes $1,234.50 under a US culture. Passes 1 to 3 store the plain decimal text
            ' that CDec produces. Each label must hold text that CDec can convert.
            If lngX = 4 Then
                strSQL = strSQL & ", CurrentPrincipal = '" & FormatCurrency(CDec(lblPrincipalOwed.Text), , , , ) & "'"
                strSQL = strSQL & ", CurrentInterest = '" & FormatCurrency(CDec(lblInterestOwed.Text), , , , ) & "'"
                strSQL = strSQL & ", CurrentRecoveryFees = '" & FormatCurrency(CDec(lblOwedRecoveryFees1.Text), , , , ) & "'"
                strSQL = strSQL & ", CurrentOJCFees = '" & FormatCurrency(CDec(lblOwedCreditorFees1.Text), , , , ) & "'"
                strSQL = strSQL & ", CurrentCourtCosts = '" & FormatCurrency(CDec(lblOwedCourtCosts1.Text), , , , ) & "'"
                strSQL = strSQL & ", CurrentBalance = '" & FormatCurrency(CDec(lblBalance.Text), , , , ) & "'"
                strSQL = strSQL & ", PaidPreAssignment = '" & FormatCurrency(CDec(txtPaidPreAssignment.Text), , , , ) & "'"
            Else
                strSQL = strSQL & ", CurrentPrincipal = '" & CDec(lblPrincipalOwed.Text) & "'"
                strSQL = strSQL & ", CurrentInterest = '" & CDec(lblInterestOwed.Text) & "'"
                strSQL = strSQL & ", CurrentRecoveryFees = '" & CDec(lblOwedRecoveryFees1.Text) & "'"
                strSQL = strSQL & ", CurrentOJCFees = '" & CDec(lblOwedCreditorFees1.Text) & "'"
                strSQL = strSQL & ", CurrentCourtCosts = '" & CDec(lblOwedCourtCosts1.Text) & "'"
                strSQL = strSQL & ", CurrentBalance = '" & CDec(lblBalance.Text) & "'"
                strSQL = strSQL & ", PaidPreAssignment = '" & CDec(txtPaidPreAssignment.Text) & "'"
            End If
            ' Strips parentheses and one leading symbol from the per-diem label. A ( anywhere in
            ' the text drops the first character, and a ) anywhere drops the last. The first
            ' character is then always dropped. So ($12.34) becomes $12.34), then $12.34, then
            ' 12.34, and $5.00 becomes 5.00. Strings.Right raises an ArgumentException for a
            ' negative length, so some text must remain before that last strip. The result is cut
            ' to 15 characters.
            strWorkTemp = lblPerDiem.Text
            If InStr(strWorkTemp, "(") > 0 Then
                strWorkTemp = Strings.Right(strWorkTemp, Len(strWorkTemp) - 1)
            End If
            If InStr(strWorkTemp, ")") > 0 Then
                strWorkTemp = Strings.Left(strWorkTemp, Len(strWorkTemp) - 1)
            End If
            strWorkTemp = Strings.Right(strWorkTemp, Len(strWorkTemp) - 1)
            If Len(strWorkTemp) > 15 Then
                strWorkTemp = Strings.Left(strWorkTemp, 15)
            End If
            strSQL = strSQL & ", PerDiem = '" & SqlQuoted(strWorkTemp) & "'"
            strSQL = strSQL & ", InterestStartDate = '" & SqlQuoted(lblInterestPaidThrough.Text) & "'"
            strSQL = strSQL & ", InterestDate = '" & SqlQuoted(txtInterestDate.Text) & "'"
            ' The > "" test is a string comparison that is true for any non-empty text. An empty
            ' date box writes NULL rather than an empty string.
            If txtDate1.Text > "" Then
                strSQL = strSQL & ", LastDate1 = '" & SqlQuoted(txtDate1.Text) & "'"
            Else
                strSQL = strSQL & ", LastDate1 = NULL"
            End If
            If txtDate2.Text > "" Then
                strSQL = strSQL & ", LastDate2 = '" & SqlQuoted(txtDate2.Text) & "'"
            Else
                strSQL = strSQL & ", LastDate2 = NULL"
            End If
            If txtDate3.Text > "" Then
                strSQL = strSQL & ", LastDate3 = '" & SqlQuoted(txtDate3.Text) & "'"
            Else
                strSQL = strSQL & ", LastDate3 = NULL"
            End If
            If txtDate4.Text > "" Then
                strSQL = strSQL & ", LastDate4 = '" & SqlQuoted(txtDate4.Text) & "'"
            Else
                strSQL = strSQL & ", LastDate4 = NULL"
            End If
            If txtDate5.Text > "" Then
                strSQL = strSQL & ", LastDate5 = '" & SqlQuoted(txtDate5.Text) & "'"
            Else
                strSQL = strSQL & ", LastDate5 = NULL"
            End If
            strSQL = strSQL & ", RecordID2 = '" & SqlQuoted(txtRecordID2.Text) & "'"
            strSQL = strSQL & ", RecordID3 = '" & SqlQuoted(txtRecordID3.Text) & "'"
            strSQL = strSQL & ", RecordID4 = '" & SqlQuoted(txtRecordID4.Text) & "'"
            strSQL = strSQL & ", RecordID5 = '" & SqlQuoted(txtRecordID5.Text) & "'"
            ' The payment, rebate and fee boxes for slots 1 to 4 were not checked above. They must
            ' already hold text that CDec can convert, or the statement is never built.
            strSQL = strSQL & ", LastPayment1 = '" & CDec(txtPayment1.Text) & "'"
            strSQL = strSQL & ", LastPayment2 = '" & CDec(txtPayment2.Text) & "'"
            strSQL = strSQL & ", LastPayment3 = '" & CDec(txtPayment3.Text) & "'"
            strSQL = strSQL & ", LastPayment4 = '" & CDec(txtPayment4.Text) & "'"
            strSQL = strSQL & ", LastPayment5 = '" & CDec(txtPayment5.Text) & "'"
            ' m_decAppInterest is read at indexes 1 to 5, one value for each payment slot.
            strSQL = strSQL & ", AppInterest1 = '" & m_decAppInterest(1) & "'"
            strSQL = strSQL & ", AppInterest2 = '" & m_decAppInterest(2) & "'"
            strSQL = strSQL & ", AppInterest3 = '" & m_decAppInterest(3) & "'"
            strSQL = strSQL & ", AppInterest4 = '" & m_decAppInterest(4) & "'"
            strSQL = strSQL & ", AppInterest5 = '" & m_decAppInterest(5) & "'"
            strSQL = strSQL & ", LastRebate1 = '" & CDec(txtRebate1.Text) & "'"
            strSQL = strSQL & ", LastRebate2 = '" & CDec(txtRebate2.Text) & "'"
            strSQL = strSQL & ", LastRebate3 = '" & CDec(txtRebate3.Text) & "'"
            strSQL = strSQL & ", LastRebate4 = '" & CDec(txtRebate4.Text) & "'"
            strSQL = strSQL & ", LastRebate5 = '" & CDec(txtRebate5.Text) & "'"
            strSQL = strSQL & ", LastRecoveryFees1 = '" & CDec(txtRecoveryFees1.Text) & "'"
            strSQL = strSQL & ", LastRecoveryFees2 = '" & CDec(txtRecoveryFees2.Text) & "'"
            strSQL = strSQL & ", LastRecoveryFees3 = '" & CDec(txtRecoveryFees3.Text) & "'"
            strSQL = strSQL & ", LastRecoveryFees4 = '" & CDec(txtRecoveryFees4.Text) & "'"
            strSQL = strSQL & ", LastRecoveryFees5 = '" & CDec(txtRecoveryFees5.Text) & "'"
            strSQL = strSQL & ", LastCreditorFees1 = '" & CDec(txtCreditorFees1.Text) & "'"
            strSQL = strSQL & ", LastCreditorFees2 = '" & CDec(txtCreditorFees2.Text) & "'"
            strSQL = strSQL & ", LastCreditorFees3 = '" & CDec(txtCreditorFees3.Text) & "'"
            strSQL = strSQL & ", LastCreditorFees4 = '" & CDec(txtCreditorFees4.Text) & "'"
            strSQL = strSQL & ", LastCreditorFees5 = '" & CDec(txtCreditorFees5.Text) & "'"
            strSQL = strSQL & ", LastCourtCosts1 = '" & CDec(txtCourtCosts1.Text) & "'"
            strSQL = strSQL & ", LastCourtCosts2 = '" & CDec(txtCourtCosts2.Text) & "'"
            strSQL = strSQL & ", LastCourtCosts3 = '" & CDec(txtCourtCosts3.Text) & "'"
            strSQL = strSQL & ", LastCourtCosts4 = '" & CDec(txtCourtCosts4.Text) & "'"
            strSQL = strSQL & ", LastCourtCosts5 = '" & CDec(txtCourtCosts5.Text) & "'"
            ' APR and account-type text is trimmed before escaping, so surrounding spaces are
            ' never stored.
            strSQL = strSQL & ", LastAPR1 = '" & SqlQuoted(Trim(txtAPR1.Text)) & "'"
            strSQL = strSQL & ", LastAPR2 = '" & SqlQuoted(Trim(txtAPR2.Text)) & "'"
            strSQL = strSQL & ", LastAPR3 = '" & SqlQuoted(Trim(txtAPR3.Text)) & "'"
            strSQL = strSQL & ", LastAPR4 = '" & SqlQuoted(Trim(txtAPR4.Text)) & "'"
            strSQL = strSQL & ", LastAPR5 = '" & SqlQuoted(Trim(txtAPR5.Text)) & "'"
            strSQL = strSQL & ", LastAccountType1 = '" & SqlQuoted(Trim(txtAccountType1.Text)) & "'"
            strSQL = strSQL & ", LastAccountType2 = '" & SqlQuoted(Trim(txtAccountType2.Text)) & "'"
            strSQL = strSQL & ", LastAccountType3 = '" & SqlQuoted(Trim(txtAccountType3.Text)) & "'"
            strSQL = strSQL & ", LastAccountType4 = '" & SqlQuoted(Trim(txtAccountType4.Text)) & "'"
            strSQL = strSQL & ", LastAccountType5 = '" & SqlQuoted(Trim(txtAccountType5.Text)) & "'"
            ' Concatenating a Boolean writes the word True or False into the statement, without
            ' quotes.
            strSQL = strSQL & ", Lastchangerate1 = " & chkChangeRate1.Checked
            strSQL = strSQL & ", Lastchangerate2 = " & chkChangeRate2.Checked
            strSQL = strSQL & ", Lastchangerate3 = " & chkChangeRate3.Checked
            strSQL = strSQL & ", Lastchangerate4 = " & chkChangeRate4.Checked
            strSQL = strSQL & ", Lastchangerate5 = " & chkChangeRate5.Checked
            ' Only index 5 of each owed array is written.
            strSQL = strSQL & ", LastInterestOwed = '" & m_decInterestOwed(5) & "'"
            strSQL = strSQL & ", LastPrincipalOwed = '" & m_decPrincipalOwed(5) & "'"
            strSQL = strSQL & ", LastCourtOwed = '" & m_decCourtOwed(5) & "'"
            ' strNote was already apostrophe-escaped above, so it goes in directly; passing it
            ' through SqlQuoted as well would double the quotes again.
            strSQL = strSQL & ", NoteToSelf = '" & strNote & "'"
            strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            ' Pass 1 uses a #-delimited date literal when either m_shoUseLO or p_shoUseLocalOnline
            ' is 1 for the current database, and a quoted string otherwise. Passes 2 and 3 always
            ' use the # form. Pass 4 adds no HistoryDate condition.
            Select Case lngX
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                    ElseIf p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                    Else
                        strSQL = strSQL & " AND HistoryDate = '" & datNow & "'"
                    End If
                Case 2
                    strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                Case 3
                    strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                Case 4
            End Select
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case lngX
                Case 1
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteMain()
                Case 4
                    ' Pass 4 sends the same statement first over M and then over W. Before each
                    ' send, that connection is reopened only if it is Closed or Broken.
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteDataM()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteDataW()
            End Select
            lngX = lngX + 1
        Loop

        lngX = 1

        ' A second loop with the same four targets and the same WHERE rules as the one above. It
        ' writes account-level fields: saved totals, payer names, state, account type, sub-status,
        ' review interest, owed total and the to-date figures.
        Do Until lngX > 4
            Select Case lngX
                Case 1
                    strSQL = "UPDATE payment1 SET"
                Case 2
                    strSQL = "UPDATE payment1 SET"
                Case 3
                    strSQL = "UPDATE payment1H SET"
                Case 4
                    strSQL = "UPDATE payment1 SET"
            End Select
            strSQL = strSQL & " InterestDate = '" & SqlQuoted(txtInterestDate.Text) & "'"
            ' The saved totals come from text boxes, so each must hold text that CDec can convert.
            strSQL = strSQL & ", SavedPayments = '" & CDec(txtSavedPayments.Text) & "'"
            strSQL = strSQL & ", SavedRebates = '" & CDec(txtSavedRebates.Text) & "'"
            strSQL = strSQL & ", SavedRecoveryFees = '" & CDec(txtSavedRecoveryFees.Text) & "'"
            strSQL = strSQL & ", SavedCreditorFees = '" & CDec(txtSavedCreditorFees.Text) & "'"
            strSQL = strSQL & ", SavedCourtCosts = '" & CDec(txtSavedCourtCosts.Text) & "'"
            strSQL = strSQL & ", SavedInterest = '" & CDec(txtSavedInterest.Text) & "'"
            strSQL = strSQL & ", DebtorPay1 = '" & SqlQuoted(txtPaidBy1.Text) & "'"
            strSQL = strSQL & ", DebtorPay2 = '" & SqlQuoted(txtPaidBy2.Text) & "'"
            strSQL = strSQL & ", DebtorPay3 = '" & SqlQuoted(txtPaidBy3.Text) & "'"
            strSQL = strSQL & ", DebtorPay4 = '" & SqlQuoted(txtPaidBy4.Text) & "'"
            strSQL = strSQL & ", DebtorPay5 = '" & SqlQuoted(txtPaidBy5.Text) & "'"
            strSQL = strSQL & ", StateName = '" & SqlQuoted(cboStateName.Text) & "'"
            ' Each checked radio button adds its own AccountType value. With none of the three
            ' checked, the column is left unchanged.
            If RdoCollection.Checked = True Then
                strSQL = strSQL & ", AccountType = 'C'"
            End If
            If rdoJudgment.Checked = True Then
                strSQL = strSQL & ", AccountType = 'J'"
            End If
            If rdoSolicitation.Checked = True Then
                strSQL = strSQL & ", AccountType = 'S'"
            End If
            strSQL = strSQL & ", AccountSubStatus = '" & SqlQuoted(lblHeader.Text) & "'"
            ' These checks clear txtReviewInterest on the form itself, not just in the statement.
            ' It is cleared when chkCompoundAPR is off, or when neither rdoJudgment nor
            ' RdoCollection is checked. The blank then stays on screen and is written by every
            ' later pass.
            If chkCompoundAPR.Checked = False Then
                txtReviewInterest.Text = ""
            End If
            If rdoJudgment.Checked = False And RdoCollection.Checked = False Then
                txtReviewInterest.Text = ""
            End If
            strSQL = strSQL & ", ReviewInterest = '" & SqlQuoted(txtReviewInterest.Text) & "'"
            strSQL = strSQL & ", OweTotal = '" & CDec(lblOwedCreditor1.Text) & "'"
            ' DateOwed follows the same rule as the payment dates: non-empty text is quoted, and
            ' an empty box writes NULL.
            If txtDateOwed.Text > "" Then
                strSQL = strSQL & ", DateOwed = '" & SqlQuoted(txtDateOwed.Text) & "'"
            End If
            If txtDateOwed.Text = "" Then
                strSQL = strSQL & ", DateOwed = NULL"
            End If
            strSQL = strSQL & ", WhoAssigned = '" & SqlQuoted(lblWhoAssigned.Text) & "'"
            ' Now.ToUniversalTime is read again in each pass, so the four targets can get slightly
            ' different stamps, and none of them equals datNow.
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' As in the first loop, pass 4 stores currency-formatted strings and the other passes
            ' store plain decimals. The $0.00 defaults set earlier are what these CDec calls
            ' receive for blank labels.
            If lngX = 4 Then
                strSQL = strSQL & ", PaidTotal = '" & FormatCurrency(CDec(lblTotalPaidOJC.Text), , , , ) & "'"
                strSQL = strSQL & ", GrossInterest = '" & FormatCurrency(CDec(lblTotalInterest.Text), , , , ) & "'"
                strSQL = strSQL & ", InterestPaid2Date = '" & FormatCurrency(CDec(lblInterestPaid2Date.Text), , , , ) & "'"
                strSQL = strSQL & ", PrincipalPaid2Date = '" & FormatCurrency(CDec(lblPrincipalPaid2Date.Text), , , , ) & "'"
                strSQL = strSQL & ", TotalPayments = '" & FormatCurrency(CDec(lblTotalPayments.Text), , , , ) & "'"
                strSQL = strSQL & ", CostsFeesExpenses = '" & FormatCurrency(CDec(lblCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjCostsFeesExpenses = '" & FormatCurrency(CDec(lblAdjCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", CostsExpenses = '" & FormatCurrency(CDec(lblCostsExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjCostsExpenses = '" & FormatCurrency(CDec(lblAdjCostsExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", OwedCostsFeesExpenses = '" & FormatCurrency(CDec(lblOwedCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjOwedCostsFeesExpenses = '" & FormatCurrency(CDec(lblAdjOwedCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", OwedCostsExpenses = '" & FormatCurrency(CDec(lblOwedCostsExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjOwedCostsExpenses = '" & FormatCurrency(CDec(lblAdjOwedCostsExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", PaidCostsFeesExpenses = '" & FormatCurrency(CDec(lblPaidCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjPaidCostsFeesExpenses = '" & FormatCurrency(CDec(lblAdjPaidCostsFeesExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", PaidCostsExpenses = '" & FormatCurrency(CDec(lblPaidCostsExpenses.Text), , , , ) & "'"
                strSQL = strSQL & ", AdjPaidCostsExpenses = '" & FormatCurrency(CDec(lblAdjPaidCostsExpenses.Text), , , , ) & "'"
            Else
                strSQL = strSQL & ", PaidTotal = '" & CDec(lblTotalPaidOJC.Text) & "'"
                strSQL = strSQL & ", GrossInterest = '" & CDec(lblTotalInterest.Text) & "'"
                strSQL = strSQL & ", InterestPaid2Date = '" & CDec(lblInterestPaid2Date.Text) & "'"
                strSQL = strSQL & ", PrincipalPaid2Date = '" & CDec(lblPrincipalPaid2Date.Text) & "'"
                strSQL = strSQL & ", TotalPayments = '" & CDec(lblTotalPayments.Text) & "'"
                strSQL = strSQL & ", CostsFeesExpenses = '" & CDec(lblCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", AdjCostsFeesExpenses = '" & CDec(lblAdjCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", CostsExpenses = '" & CDec(lblCostsExpenses.Text) & "'"
                strSQL = strSQL & ", AdjCostsExpenses = '" & CDec(lblAdjCostsExpenses.Text) & "'"
                strSQL = strSQL & ", OwedCostsFeesExpenses = '" & CDec(lblOwedCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", AdjOwedCostsFeesExpenses = '" & CDec(lblAdjOwedCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", OwedCostsExpenses = '" & CDec(lblOwedCostsExpenses.Text) & "'"
                strSQL = strSQL & ", AdjOwedCostsExpenses = '" & CDec(lblAdjOwedCostsExpenses.Text) & "'"
                strSQL = strSQL & ", PaidCostsFeesExpenses = '" & CDec(lblPaidCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", AdjPaidCostsFeesExpenses = '" & CDec(lblAdjPaidCostsFeesExpenses.Text) & "'"
                strSQL = strSQL & ", PaidCostsExpenses = '" & CDec(lblPaidCostsExpenses.Text) & "'"
                strSQL = strSQL & ", AdjPaidCostsExpenses = '" & CDec(lblAdjPaidCostsExpenses.Text) & "'"
            End If
            ' Only the payment1H pass sets Ready4Sync, using an unquoted True.
            If lngX = 3 Then
                strSQL = strSQL & ", Ready4Sync = True"
            End If
            strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            Select Case lngX
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                    ElseIf p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                    Else
                        strSQL = strSQL & " AND HistoryDate = '" & datNow & "'"
                    End If
                Case 2
                    strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                Case 3
                    strSQL = strSQL & " AND HistoryDate = #" & datNow & "#"
                Case 4
            End Select
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case lngX
                Case 1
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteMain()
                Case 4
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteDataM()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteDataW()
            End Select
            lngX = lngX + 1
        Loop
        ' The account's Payment1 record is queued again in DranoRenRI, with the account number as
        ' RecordID. Untagged entries for this record, table and OnlineID are deleted, then one
        ' entry per online user is inserted; tagged entries survive the delete. Unlike the
        ' payment1H inserts, the company's own ID is not skipped here.
        strTable = "Payment1"
        strID = m_strAccountNumber

        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteData()

        For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWho) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteData()
        Next shoWho

        ' FormatCurrency returns a string, which is converted back to Decimal on assignment.
        ' decTemp therefore holds the balance rounded to the culture's currency digits, the same
        ' value for every letter below.
        decTemp = FormatCurrency(lblBalance.Text, , , , )

        ' Only letters not marked NeedDelete are selected. ReadData runs with m_strWhichRead set
        ' to 2, and the rows are then taken from m_recSelect2.
        strSQL = "SELECT RecordID FROM LetterTable"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "2"
        ReadData()
        ' Each selected letter gets the new BalanceDue and a fresh RecordStamp. It is then queued
        ' in DranoRenRI the same way as the Payment1 record: untagged entries are deleted and one
        ' entry is added per online user.
        If m_recSelect2.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect2.Rows.Count - 1
                ' strID is reused for each letter, so once this loop has run it no longer holds
                ' the account number.
                strID = Trim(m_recSelect2.Rows(lngX)("RecordID").ToString)
                strSQL = "UPDATE LetterTable SET BalanceDue = '" & decTemp & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteData()
                strTable = "LetterTable"

                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteData()

                For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWho) & "'"
                    strSQL = strSQL & ", '" & strTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Next shoWho
            Next lngX
        End If

        'UPDATE GARNISHMENT IF NECESSARY
        If txtDate2.Text > "" Then
            ' Runs only when slot 2 has a date. It selects garnishments for the account that
            ' started on or before that date and are not marked NeedDelete. When txtPaidBy2 has
            ' text, GarnisheeIdNumber must also match it; otherwise every garnishment on the
            ' account qualifies. CDate requires txtDate2 to hold a date it can parse. The date
            ' literal follows the same # or quote choice as the update loops.
            strSQL = "SELECT IDNumber FROM Garnishments"
            strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            If txtPaidBy2.Text > "" Then
                strSQL = strSQL & " AND GarnisheeIdNumber = '" & SqlQuoted(txtPaidBy2.Text) & "'"
            End If
            If m_shoUseLO(p_shoDataBase) = 1 Then
                strSQL = strSQL & " AND StartDate <= #" & CDate(txtDate2.Text) & "#"
            ElseIf p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                strSQL = strSQL & " AND StartDate <= #" & CDate(txtDate2.Text) & "#"
            Else
                strSQL = strSQL & " AND StartDate <= '" & CDate(txtDate2.Text) & "'"
            End If
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "Garn"
            ReadData()
            ' Each matching garnishment gets LastPayDate set to the slot-2 date and is queued in
            ' DranoRenRI like the other records.
            If m_recSelectGarn.Rows.Count > 0 Then
                For lngX = 0 To m_recSelectGarn.Rows.Count - 1
                    strTemp = Trim(m_recSelectGarn.Rows(lngX)("IDNumber").ToString)
                    ' LastPayDate is always written as a quoted value, whatever the database
                    ' flags, unlike the StartDate filter above.
                    strSQL = "UPDATE Garnishments SET LastPayDate = '" & CDate(txtDate2.Text) & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE IDNumber = '" & strTemp & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                    strTable = "Garnishments"
                    strID = strTemp

                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()

                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWho) & "'"
                        strSQL = strSQL & ", '" & strTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteData()
                    Next shoWho
                Next lngX
            End If
        End If

        ' The cursor is restored only when the method runs to its end.
        Cursor.Current = Cursors.Default

        ' The changed flag is cleared last, so it stays set if the lock check exits early or an
        ' exception escapes any step above.
        m_shoPaymentChanged = 0

    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a single-quoted SQL literal: O'Neil
    ''' becomes O''Neil. Text that is already escaped, such as strNote, must not pass through it
    ''' again, or each apostrophe would be doubled twice.
    ''' </summary>
    Private Function SqlQuoted(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

End Class
