' Saves the account's expense figures to several stores under one shared history timestamp, taken
' from the expense form's controls. It first stamps or creates the history rows in the Expenses
' and ExpensesH tables. It then writes the payment1 totals twice, once through the separate W
' connection and once through WriteData. Finally it fills in the expense, non-expense and
' ChargeOJC columns of those history rows. Each SQL statement is built as a string and handed to a
' write routine through m_strSQL, with the current source line kept in m_strErrorLine. SqlText
' doubles single quotes in the free-text values placed inside those statements.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes all expense data for m_strAccountNumber under the current online ID. The order
    ''' matters: the first loop leaves rows whose HistoryDate equals datHistory, and every later
    ''' Expenses and ExpensesH update finds its rows by that same HistoryDate, so those updates
    ''' would match nothing if they ran first.
    ''' </summary>
    Private Sub SaveExpenses()

        'Purpose: Save The Account's Expenses

        If m_shoIsLockedJ = 1 Then
            Exit Sub
        End If

        ' The wait cursor stays on through all the writes and is reset only at the end of the
        ' method.
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        ' The time is taken once, so every statement in both loops carries the same timestamp.
        ' CStr formats it with the current culture, and the later WHERE clauses rely on that text
        ' being identical to what was written here.
        Dim datHistory As DateTime = DateTime.UtcNow

        Dim lngOn As Long
        Dim shoWho As Short
        Dim shoCount As Short

        ' The array is declared with upper bound 32, giving 33 slots. Slots 1 to 32 match the
        ' checkboxes chkChargeOJC01 to chkChargeOJC32, and slot 0 is never used.
        Dim blnChargeOJC(32) As Boolean
        Dim strNumber As String

        ' The restore ID is the same timestamp text that is written as HistoryDate, so it
        ' identifies the rows this save creates.
        m_strExpensesRestoreID = Trim(CStr(datHistory))

        ' The checkbox states are copied into the array so the ChargeOJC loop further down can
        ' read them by number, running from 2 to 32.
        blnChargeOJC(1) = chkChargeOJC01.Checked
        blnChargeOJC(2) = chkChargeOJC02.Checked
        blnChargeOJC(3) = chkChargeOJC03.Checked
        blnChargeOJC(4) = chkChargeOJC04.Checked
        blnChargeOJC(5) = chkChargeOJC05.Checked
        blnChargeOJC(6) = chkChargeOJC06.Checked
        blnChargeOJC(7) = chkChargeOJC07.Checked
        blnChargeOJC(8) = chkChargeOJC08.Checked
        blnChargeOJC(9) = chkChargeOJC09.Checked
        blnChargeOJC(10) = chkChargeOJC10.Checked
        blnChargeOJC(11) = chkChargeOJC11.Checked
        blnChargeOJC(12) = chkChargeOJC12.Checked
        blnChargeOJC(13) = chkChargeOJC13.Checked
        blnChargeOJC(14) = chkChargeOJC14.Checked
        blnChargeOJC(15) = chkChargeOJC15.Checked
        blnChargeOJC(16) = chkChargeOJC16.Checked
        blnChargeOJC(17) = chkChargeOJC17.Checked
        blnChargeOJC(18) = chkChargeOJC18.Checked
        blnChargeOJC(19) = chkChargeOJC19.Checked
        blnChargeOJC(20) = chkChargeOJC20.Checked
        blnChargeOJC(21) = chkChargeOJC21.Checked
        blnChargeOJC(22) = chkChargeOJC22.Checked
        blnChargeOJC(23) = chkChargeOJC23.Checked
        blnChargeOJC(24) = chkChargeOJC24.Checked
        blnChargeOJC(25) = chkChargeOJC25.Checked
        blnChargeOJC(26) = chkChargeOJC26.Checked
        blnChargeOJC(27) = chkChargeOJC27.Checked
        blnChargeOJC(28) = chkChargeOJC28.Checked
        blnChargeOJC(29) = chkChargeOJC29.Checked
        blnChargeOJC(30) = chkChargeOJC30.Checked
        blnChargeOJC(31) = chkChargeOJC31.Checked
        blnChargeOJC(32) = chkChargeOJC32.Checked

        '******************************************************************************
        'Check the database for updates then update all currently logged on computers.
        '******************************************************************************
        For lngOn = 1 To 3
            ' Pass 1 targets the database used by WriteData, pass 2 the one used by
            ' WriteLocalHistory, and pass 3 the one used by WriteMain, with one ExpensesH row per
            ' online user.
            Select Case lngOn
                'Update the master database - strSQL
                Case 1
                    'Saves the header data first
                    strSQL = "UPDATE Expenses SET HistoryDate = '" & CStr(datHistory) & "'"
                    strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL += " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' A StackFrame built with file info yields the line number of this statement.
                    ' The write routines take no arguments, so m_strSQL and m_strErrorLine must be
                    ' set just before each call.
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    ' In the local history store a new Expenses row is inserted, keyed by account,
                    ' datHistory and online ID. Later pass-2 updates fill in its other columns.
                    strSQL = "INSERT INTO Expenses ("
                    strSQL += "AccountNumber, HistoryDate, OnlineID"
                    strSQL += ") VALUES ("
                    strSQL += "'" & m_strAccountNumber & "'"
                    strSQL += ", '" & CStr(datHistory) & "'"
                    strSQL += ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL += ");"
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    ' One ExpensesH row is built for each online user slot from 1 to
                    ' p_shoOnlineUsers. If that count is 0 the loop body never runs and no history
                    ' rows are inserted.
                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO ExpensesH ("
                        strSQL += "AccountNumber, HistoryDate, OnlineID, WhoFor"
                        strSQL += ") VALUES ("
                        strSQL += "'" & m_strAccountNumber & "'"
                        strSQL += ", '" & CStr(datHistory) & "'"
                        strSQL += ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        ' WhoFor records which user the history row is meant for.
                        strSQL += ", '" & p_strOnlineUsers(p_shoDataBase, shoWho) & "'"
                        strSQL += ");"
                        'If the computer is not this computer then Update History.
                        If p_strOnlineUsers(p_shoDataBase, shoWho) <> p_strCompanyID Then
                            'Only update the "History Table" if it's turned on.
                            'Else skip this update.
                            m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            ' m_strSQL is set even when p_shoStopWriteH is not 0. In that case the
                            ' insert is simply not written.
                            m_strSQL = strSQL
                            If p_shoStopWriteH = 0 Then
                                ' Rows are inserted only for users whose ID differs from
                                ' p_strCompanyID, so this machine gets no ExpensesH row of its
                                ' own.
                                WriteMain()
                            End If
                        End If
                    Next shoWho
            End Select
        Next lngOn

        '******************************************************************************
        ' Save all Expenses data in Main database table.
        '******************************************************************************
        strSQL = "UPDATE payment1 SET"
        ' FormatCurrency turns the label's decimal into regional currency text, for example 1234.5
        ' becomes "$1,234.50" under US settings. The W connection therefore receives formatted
        ' text.
        strSQL += " TotalExpenses = '" & FormatCurrency(CDec(lblTotalExpenses.Text)) & "'"
        strSQL += ", AdjustedTotalExpenses = '" & FormatCurrency(CDec(lblAdjustedTotalExpenses.Text)) & "'"
        strSQL += ", AdjustedOwed = '" & FormatCurrency(CDec(lblAdjustedOwed.Text)) & "'"
        ' CStr of a Boolean gives True or False, which is placed in the SQL unquoted.
        strSQL += ", CollectionFee = " & CStr(chkCollectionFee.Checked)
        strSQL += ", AddFees = " & CStr(chkAddFees.Checked)
        strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL += " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        'This form uses this connection and can be,
        'closed or broken by other forms, Reconnect here.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            ' A closed or broken W connection is reopened before WriteDataW, since WriteDataW uses
            ' that connection.
            GetConnectionW()
        End If

        m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataW()

        strSQL = "UPDATE payment1 SET"
        ' This second payment1 update carries the plain decimal text, for example 1234.5, instead
        ' of the currency-formatted form sent to the W connection.
        strSQL += " TotalExpenses = '" & CDec(lblTotalExpenses.Text) & "'"
        strSQL += ", AdjustedTotalExpenses = '" & CDec(lblAdjustedTotalExpenses.Text) & "'"
        strSQL += ", AdjustedOwed = '" & CDec(lblAdjustedOwed.Text) & "'"
        strSQL += ", CollectionFee = " & CStr(chkCollectionFee.Checked)
        strSQL += ", AddFees = " & CStr(chkAddFees.Checked)
        strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL += " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteData()

        'Check the database for updates then update all currently logged on computers.
        For lngOn = 1 To 3
            ' The pass number picks the table: passes 1 and 2 update Expenses, and pass 3 updates
            ' ExpensesH. The column list that follows is the same for all three.
            Select Case lngOn
                Case 1
                    strSQL = "UPDATE Expenses SET"
                Case 2
                    strSQL = "UPDATE Expenses SET"
                Case 3
                    strSQL = "UPDATE ExpensesH SET"
            End Select

            ' CDec converts each amount box to a Decimal. Text that is not a number, including an
            ' empty box, makes CDec throw before the statement is sent.
            strSQL += " ExpenseAmount1 = '" & CDec(txtExpenseAmount1.Text) & "'"
            strSQL += ", ExpenseAmount2 = '" & CDec(txtExpenseAmount2.Text) & "'"
            strSQL += ", ExpenseAmount3 = '" & CDec(txtExpenseAmount3.Text) & "'"
            strSQL += ", ExpenseAmount4 = '" & CDec(txtExpenseAmount4.Text) & "'"
            strSQL += ", ExpenseAmount5 = '" & CDec(txtExpenseAmount5.Text) & "'"
            strSQL += ", ExpenseAmount6 = '" & CDec(txtExpenseAmount6.Text) & "'"
            strSQL += ", ExpenseAmount7 = '" & CDec(txtExpenseAmount7.Text) & "'"
            strSQL += ", ExpenseAmount8 = '" & CDec(txtExpenseAmount8.Text) & "'"
            strSQL += ", ExpenseAmount9 = '" & CDec(txtExpenseAmount9.Text) & "'"
            strSQL += ", ExpenseAmount10 = '" & CDec(txtExpenseAmount10.Text) & "'"
            strSQL += ", ExpenseAmount11 = '" & CDec(txtExpenseAmount11.Text) & "'"
            strSQL += ", ExpenseAmount12 = '" & CDec(txtExpenseAmount12.Text) & "'"
            strSQL += ", ExpenseAmount13 = '" & CDec(txtExpenseAmount13.Text) & "'"
            strSQL += ", ExpenseAmount14 = '" & CDec(txtExpenseAmount14.Text) & "'"
            strSQL += ", ExpenseAmount15 = '" & CDec(txtExpenseAmount15.Text) & "'"
            strSQL += ", ExpenseAmount16 = '" & CDec(txtExpenseAmount16.Text) & "'"
            strSQL += ", ExpenseAmount17 = '" & CDec(txtExpenseAmount17.Text) & "'"
            strSQL += ", ExpenseAmount18 = '" & CDec(txtExpenseAmount18.Text) & "'"

            ' Dates are stored as the text typed in the boxes, with quotes doubled by SqlText. No
            ' date parsing is done.
            strSQL += ", ExpenseDate1 = '" & SqlText(txtExpenseDate1.Text) & "'"
            strSQL += ", ExpenseDate2 = '" & SqlText(txtExpenseDate2.Text) & "'"
            strSQL += ", ExpenseDate3 = '" & SqlText(txtExpenseDate3.Text) & "'"
            strSQL += ", ExpenseDate4 = '" & SqlText(txtExpenseDate4.Text) & "'"
            strSQL += ", ExpenseDate5 = '" & SqlText(txtExpenseDate5.Text) & "'"
            strSQL += ", ExpenseDate6 = '" & SqlText(txtExpenseDate6.Text) & "'"
            strSQL += ", ExpenseDate7 = '" & SqlText(txtExpenseDate7.Text) & "'"
            strSQL += ", ExpenseDate8 = '" & SqlText(txtExpenseDate8.Text) & "'"
            strSQL += ", ExpenseDate9 = '" & SqlText(txtExpenseDate9.Text) & "'"
            strSQL += ", ExpenseDate10 = '" & SqlText(txtExpenseDate10.Text) & "'"
            strSQL += ", ExpenseDate11 = '" & SqlText(txtExpenseDate11.Text) & "'"
            strSQL += ", ExpenseDate12 = '" & SqlText(txtExpenseDate12.Text) & "'"
            strSQL += ", ExpenseDate13 = '" & SqlText(txtExpenseDate13.Text) & "'"
            strSQL += ", ExpenseDate14 = '" & SqlText(txtExpenseDate14.Text) & "'"
            strSQL += ", ExpenseDate15 = '" & SqlText(txtExpenseDate15.Text) & "'"
            strSQL += ", ExpenseDate16 = '" & SqlText(txtExpenseDate16.Text) & "'"
            strSQL += ", ExpenseDate17 = '" & SqlText(txtExpenseDate17.Text) & "'"
            strSQL += ", ExpenseDate18 = '" & SqlText(txtExpenseDate18.Text) & "'"

            ' Memo values come from the m_strTxtExpenseMemo fields rather than from text boxes.
            ' SqlText turns a Nothing value into an empty string.
            strSQL += ", ExpenseMemo1 = '" & SqlText(m_strTxtExpenseMemo1) & "'"
            strSQL += ", ExpenseMemo2 = '" & SqlText(m_strTxtExpenseMemo2) & "'"
            strSQL += ", ExpenseMemo3 = '" & SqlText(m_strTxtExpenseMemo3) & "'"
            strSQL += ", ExpenseMemo4 = '" & SqlText(m_strTxtExpenseMemo4) & "'"
            strSQL += ", ExpenseMemo5 = '" & SqlText(m_strTxtExpenseMemo5) & "'"
            strSQL += ", ExpenseMemo6 = '" & SqlText(m_strTxtExpenseMemo6) & "'"
            strSQL += ", ExpenseMemo7 = '" & SqlText(m_strTxtExpenseMemo7) & "'"
            strSQL += ", ExpenseMemo8 = '" & SqlText(m_strTxtExpenseMemo8) & "'"
            strSQL += ", ExpenseMemo9 = '" & SqlText(m_strTxtExpenseMemo9) & "'"
            strSQL += ", ExpenseMemo10 = '" & SqlText(m_strTxtExpenseMemo10) & "'"
            strSQL += ", ExpenseMemo11 = '" & SqlText(m_strTxtExpenseMemo11) & "'"
            strSQL += ", ExpenseMemo12 = '" & SqlText(m_strTxtExpenseMemo12) & "'"
            strSQL += ", ExpenseMemo13 = '" & SqlText(m_strTxtExpenseMemo13) & "'"
            strSQL += ", ExpenseMemo14 = '" & SqlText(m_strTxtExpenseMemo14) & "'"
            strSQL += ", ExpenseMemo15 = '" & SqlText(m_strTxtExpenseMemo15) & "'"
            strSQL += ", ExpenseMemo16 = '" & SqlText(m_strTxtExpenseMemo16) & "'"
            strSQL += ", ExpenseMemo17 = '" & SqlText(m_strTxtExpenseMemo17) & "'"
            strSQL += ", ExpenseMemo18 = '" & SqlText(m_strTxtExpenseMemo18) & "'"

            ' There are 14 non-expense rows, against 18 expense rows, each with an amount, a date
            ' and a memo.
            strSQL += ", NonExpenseAmount1 = '" & CDec(txtNonExpenseAmount1.Text) & "'"
            strSQL += ", NonExpenseAmount2 = '" & CDec(txtNonExpenseAmount2.Text) & "'"
            strSQL += ", NonExpenseAmount3 = '" & CDec(txtNonExpenseAmount3.Text) & "'"
            strSQL += ", NonExpenseAmount4 = '" & CDec(txtNonExpenseAmount4.Text) & "'"
            strSQL += ", NonExpenseAmount5 = '" & CDec(txtNonExpenseAmount5.Text) & "'"
            strSQL += ", NonExpenseAmount6 = '" & CDec(txtNonExpenseAmount6.Text) & "'"
            strSQL += ", NonExpenseAmount7 = '" & CDec(txtNonExpenseAmount7.Text) & "'"
            strSQL += ", NonExpenseAmount8 = '" & CDec(txtNonExpenseAmount8.Text) & "'"
            strSQL += ", NonExpenseAmount9 = '" & CDec(txtNonExpenseAmount9.Text) & "'"
            strSQL += ", NonExpenseAmount10 = '" & CDec(txtNonExpenseAmount10.Text) & "'"
            strSQL += ", NonExpenseAmount11 = '" & CDec(txtNonExpenseAmount11.Text) & "'"
            strSQL += ", NonExpenseAmount12 = '" & CDec(txtNonExpenseAmount12.Text) & "'"
            strSQL += ", NonExpenseAmount13 = '" & CDec(txtNonExpenseAmount13.Text) & "'"
            strSQL += ", NonExpenseAmount14 = '" & CDec(txtNonExpenseAmount14.Text) & "'"

            strSQL += ", NonExpenseDate1 = '" & SqlText(txtNonExpenseDate1.Text) & "'"
            strSQL += ", NonExpenseDate2 = '" & SqlText(txtNonExpenseDate2.Text) & "'"
            strSQL += ", NonExpenseDate3 = '" & SqlText(txtNonExpenseDate3.Text) & "'"
            strSQL += ", NonExpenseDate4 = '" & SqlText(txtNonExpenseDate4.Text) & "'"
            strSQL += ", NonExpenseDate5 = '" & SqlText(txtNonExpenseDate5.Text) & "'"
            strSQL += ", NonExpenseDate6 = '" & SqlText(txtNonExpenseDate6.Text) & "'"
            strSQL += ", NonExpenseDate7 = '" & SqlText(txtNonExpenseDate7.Text) & "'"
            strSQL += ", NonExpenseDate8 = '" & SqlText(txtNonExpenseDate8.Text) & "'"
            strSQL += ", NonExpenseDate9 = '" & SqlText(txtNonExpenseDate9.Text) & "'"
            strSQL += ", NonExpenseDate10 = '" & SqlText(txtNonExpenseDate10.Text) & "'"
            strSQL += ", NonExpenseDate11 = '" & SqlText(txtNonExpenseDate11.Text) & "'"
            strSQL += ", NonExpenseDate12 = '" & SqlText(txtNonExpenseDate12.Text) & "'"
            strSQL += ", NonExpenseDate13 = '" & SqlText(txtNonExpenseDate13.Text) & "'"
            strSQL += ", NonExpenseDate14 = '" & SqlText(txtNonExpenseDate14.Text) & "'"

            strSQL += ", NonExpenseMemo1 = '" & SqlText(m_strTxtNonExpenseMemo1) & "'"
            strSQL += ", NonExpenseMemo2 = '" & SqlText(m_strTxtNonExpenseMemo2) & "'"
            strSQL += ", NonExpenseMemo3 = '" & SqlText(m_strTxtNonExpenseMemo3) & "'"
            strSQL += ", NonExpenseMemo4 = '" & SqlText(m_strTxtNonExpenseMemo4) & "'"
            strSQL += ", NonExpenseMemo5 = '" & SqlText(m_strTxtNonExpenseMemo5) & "'"
            strSQL += ", NonExpenseMemo6 = '" & SqlText(m_strTxtNonExpenseMemo6) & "'"
            strSQL += ", NonExpenseMemo7 = '" & SqlText(m_strTxtNonExpenseMemo7) & "'"
            strSQL += ", NonExpenseMemo8 = '" & SqlText(m_strTxtNonExpenseMemo8) & "'"
            strSQL += ", NonExpenseMemo9 = '" & SqlText(m_strTxtNonExpenseMemo9) & "'"
            strSQL += ", NonExpenseMemo10 = '" & SqlText(m_strTxtNonExpenseMemo10) & "'"
            strSQL += ", NonExpenseMemo11 = '" & SqlText(m_strTxtNonExpenseMemo11) & "'"
            strSQL += ", NonExpenseMemo12 = '" & SqlText(m_strTxtNonExpenseMemo12) & "'"
            strSQL += ", NonExpenseMemo13 = '" & SqlText(m_strTxtNonExpenseMemo13) & "'"
            strSQL += ", NonExpenseMemo14 = '" & SqlText(m_strTxtNonExpenseMemo14) & "'"

            strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
            If lngOn = 3 Then
                ' Ready4Sync is set only on ExpensesH rows in pass 3, where lngOn is 3. The
                ' Expenses rows do not receive it.
                strSQL += ", Ready4Sync = True"
            End If
            ' For ExpensesH the WHERE clause has no WhoFor filter. It therefore updates every
            ' user's row inserted above for this account, history date and online ID.
            strSQL += " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            Select Case lngOn
                Case 1
                    'THESE UPDATES ONLY WORK AT 4 OR 6 DECIMAL POINTS
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        ' Pass 1 uses a #-delimited date literal when either m_shoUseLO or
                        ' p_shoUseLocalOnline is 1 for this database.
                        strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                        Else
                            ' Otherwise pass 1 compares HistoryDate against a quoted string
                            ' holding the same CStr(datHistory) text that the header update wrote.
                            strSQL += " AND HistoryDate = '" & CStr(datHistory) & "'"
                        End If
                    End If
                Case 2
                    ' Passes 2 and 3 always use the # date literal form.
                    strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                Case 3
                    strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
            End Select
            ' The OnlineID filter keeps the update to rows of the current online database.
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            Select Case lngOn
                Case 1
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    ' This ExpensesH update is sent whatever p_shoStopWriteH holds, while the
                    ' inserts in the first loop are skipped when it is not 0.
                    WriteMain()
            End Select

            '**************************************************************************
            'Save all Charge OJC Expenses data in Main and Expenses dbTable.
            '**************************************************************************
            Select Case lngOn
                ' The ChargeOJC flags go to the same table as the pass's expense update, and are
                ' matched by the same account, HistoryDate and OnlineID.
                Case 1
                    strSQL = "UPDATE Expenses SET"
                Case 2
                    strSQL = "UPDATE Expenses SET"
                Case 3
                    strSQL = "UPDATE ExpensesH SET"
            End Select

            ' Column 01 is read straight from its checkbox, which is why the loop below starts at
            ' 2.
            strSQL += " ChargeOJC01 = " & CStr(chkChargeOJC01.Checked)
            For shoCount = 2 To 32
                ' The number is padded to two digits: 7 becomes "07", then Right keeps "07", while
                ' 12 becomes "012", then Right keeps "12". This gives column names ChargeOJC02 to
                ' ChargeOJC32.
                strNumber = "0" & Trim(CStr(shoCount))
                strNumber = Strings.Right(strNumber, 2)
                strSQL += ", ChargeOJC" & strNumber & " = " & CStr(blnChargeOJC(shoCount))
            Next shoCount

            strSQL += ", BillOJCSeperate = " & CStr(chkBillOJCSeperate.Checked)
            strSQL += ", NoBillOJC = " & CStr(chkNoBillOJC.Checked)
            strSQL += ", NoBillOJC2 = " & CStr(chkNoBillOJC2.Checked)
            ' The charge totals come from the m_decTotalChargeExpenses fields, not from form
            ' controls, and are stored as quoted CStr text.
            strSQL += ", TotalChargeExpenses = '" & CStr(m_decTotalChargeExpenses) & "'"
            strSQL += ", TotalChargeExpensesPaid = '" & CStr(m_decTotalChargeExpensesPaid) & "'"
            strSQL += " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            Select Case lngOn
                Case 1

                    ' The date-literal choice repeats the rule used for the expense update, so
                    ' both statements of a pass match the same rows.
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                        Else
                            strSQL = strSQL + " AND HistoryDate = '" & CStr(datHistory) & "'"
                        End If

                    End If
                Case 2
                    strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
                Case 3
                    strSQL = strSQL + " AND HistoryDate = #" & CStr(datHistory) & "#"
            End Select
            ' This statement sets neither RecordStamp nor Ready4Sync. Only the expense update
            ' earlier in the same pass does.
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            Select Case lngOn
                Case 1
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteMain()
            End Select
        Next lngOn

        ' The cursor is reset only here, once both loops and the payment1 writes have finished.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal by doubling each single quote.
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        ' For example, it's becomes it''s, which the database reads back as it's.
        Return value.Replace("'", "''")
    End Function

End Class
