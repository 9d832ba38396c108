' Builds a locate export list when the populate button is clicked. It empties the EmploymentTemp
' and FinalLocate work tables, then rebuilds ExportLocate with one column per selected field name
' plus optional numbered extra columns. Step 1 reads candidate debtors and runs each through SSN
' shape checks and lookups in Garnishments, LetterTable and SearchDates, writing each survivor and
' its latest prior locate date into EmploymentTemp. Step 2 reads EmploymentTemp oldest date first,
' takes up to the requested count, and writes each debtor's ID to FinalLocate and its reordered
' fields to ExportLocate. Queries are staged in the shared m_strSQL and m_strErrorLine fields,
' with m_strWhichRead choosing which of m_recSelect1, 2 or 3 receives a read's rows.
Imports System.Math
Imports System.Data.OleDb

Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole populate pass on the UI thread. It ends by enabling cmdFinalizeLocate only
    ''' when at least one export row was written and that count meets the minimum.
    ''' </summary>
    Private Sub CmdPopulateLocate_Click(sender As Object, e As EventArgs) Handles cmdPopulateLocate.Click
        ' Switched back to Default on the normal exits further down.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String
        Dim lngE, lngF, lngL As Long
        Dim shoRecordAdded As Short
        ' VB sizes arrays by upper bound, so this holds Count + 1 flags. Only indexes 0 to Count -
        ' 1 are used, one per waterfall ID.
        Dim shoNumber(lstWaterfallIDs.Items.Count) As Short
        Dim shoAttachCount As Short
        Dim strAttachTo, strExtraCount As String
        ' Holds slots 1 to 20, the export values in column order; slot 0 is unused. During step 1,
        ' slot 1 briefly holds the debtor's SSN.
        Dim strSearchInfo(20) As String
        ' Holds slots 1 to 12, the debtor data that m_strMyOrder picks from; slot 0 and slots
        ' above 12 are never set.
        Dim strPopulateInfo(20) As String
        Dim strLooperField As String
        Dim shoDoRecord As Short
        Dim strPeriod, strNewName, strLastName As String
        Dim shoSearchWhich As Short, strCheckID As String
        ' Val reads only the leading number, so "12abc" gives 12 and blank or "abc" gives 0.
        ' Narrowing to Short throws OverflowException above 32767.
        Dim shoExtraNumber As Short = Val(Trim(txtNumberofdays.Text))
        Dim shoDaysOnList As Short = Val(Trim(txtDaysOnList.Text))
        Dim shoNumberOnList As Short = Val(Trim(txtNumberOnList.Text))
        Dim shoMinNumber As Short = Val(Trim(txtMinNumber.Text))
        ' A blank field counts as 0. CDec throws on other non-numeric text before any table is
        ' touched. Cents are kept, so 150.75 stays 150.75 in the balance filter.
        Dim shoMinDollars As Decimal = If(Trim(txtBalanceDue.Text) = "", 0D, CDec(Trim(txtBalanceDue.Text)))

        ' Both dates are reset to today on every click and are set before validation, so they are
        ' fresh even when a check below exits.
        m_dteNextSearchDate = Today
        m_dteLocateExpireDate = Today
        ' A value of 30 days on the list sets the expiry to today plus 30; 0 leaves it at today.
        If shoDaysOnList > 0 Then m_dteLocateExpireDate = DateAdd(DateInterval.Day, shoDaysOnList, Today)
        If shoExtraNumber > 0 Then m_dteNextSearchDate = DateAdd(DateInterval.Day, shoExtraNumber, Today)

        ' Stops the run before any table is emptied. The special value 999 is handled later and
        ' means every qualifying debtor.
        If shoNumberOnList = 0 Then
            MsgBox("You need to have at least 1 debtor on your list (Number of Debors for this Locate) field!", MsgBoxStyle.Critical)
            cmdPopulateLocate.Enabled = False
            cmdFinalizeLocate.Enabled = False
            Panel3.Visible = False
            Exit Sub
        End If

        ' Checks only the listbox. The column names used below come from m_strMyFieldName.
        If lstMyFieldName.Items.Count = 0 Then
            MsgBox("You need to have field names in your Selected Data Field list", MsgBoxStyle.Critical)
            cmdPopulateLocate.Enabled = False
            cmdFinalizeLocate.Enabled = False
            Panel3.Visible = False
            Exit Sub
        End If

        Panel3.BringToFront()
        Panel3.Visible = True

        ' The > '' test matches every row with a non-empty IdNumber. Rows whose IdNumber is NULL
        ' are not matched and stay in the table.
        strSQL = "DELETE FROM EmploymentTemp WHERE IdNumber > '';"
        ' Reopens the W connection only when it is closed or broken, so an open connection is
        ' reused.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' Records the current source line in m_strErrorLine before the write. GetFileLineNumber
        ' returns 0 when no symbol file is present.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        strSQL = "DELETE FROM FinalLocate WHERE IdNumber > '';"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' Has no WHERE, so every SearchDates row gets today's date, written in the current
        ' culture's format. Steps 1's expiry and next-search checks compare against TodayDate, so
        ' this must run first.
        strSQL = "UPDATE SearchDates SET TodayDate = '" & Today & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        ' Failures here are swallowed when the table does not yet exist; if it still exists after
        ' three tries the handler stops. Tries sleep p_shoTimer * 2 milliseconds between them.
        Try
            strSQL = "DROP TABLE ExportLocate;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            If m_ConnectionX.State = ConnectionState.Closed Or m_ConnectionX.State = ConnectionState.Broken Then GetConnectionX()
            m_commandX.CommandText = m_strSQL
            Try
                m_lngReturn = m_commandX.ExecuteNonQuery
            Catch ex As Exception
                ' When p_shoCloseOut is 1, the first failed drop ends the handler with no retry.
                If p_shoCloseOut = 1 Then Exit Sub
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionX.State = ConnectionState.Closed Or m_ConnectionX.State = ConnectionState.Broken Then GetConnectionX()
                Try
                    m_lngReturn = m_commandX.ExecuteNonQuery
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionX.State = ConnectionState.Closed Or m_ConnectionX.State = ConnectionState.Broken Then GetConnectionX()
                    Try
                        m_lngReturn = m_commandX.ExecuteNonQuery
                    Catch ex3 As Exception
                        ' The read throws when the table does not exist, and the outer Catch
                        ' carries on; it succeeds when the table is there but could not be dropped.
                        m_commandX.CommandText = "SELECT COUNT(*) FROM ExportLocate;"
                        m_commandX.ExecuteScalar()
                        ' Undoes the busy state before leaving, because this path exits the
                        ' handler.
                        Panel3.Visible = False
                        System.Windows.Forms.Cursor.Current = Cursors.Default
                        cmdFinalizeLocate.Enabled = False
                        MsgBox("The ExportLocate table could not be replaced. Close any program that has it open and try again.", MsgBoxStyle.Critical)
                        Exit Sub
                    End Try
                End Try
            End Try
        Catch ex As Exception

        End Try

        ' Creates the table with no columns; each column is added by its own ALTER TABLE statement
        ' below.
        strSQL = "CREATE TABLE ExportLocate;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataX()

        ' Columns are added in index order and blank names are skipped. Column positions therefore
        ' match the order the INSERT uses later.
        For lngF = 1 To 20
            If m_strMyFieldName(lngF) > "" Then
                ' The comparison ignores case, so "ssn" also gets char(11), which is wide enough
                ' for nine digits and two dashes.
                If UCase(m_strMyFieldName(lngF)) = UCase("SSN") Then
                    strSQL = "ALTER TABLE ExportLocate ADD COLUMN " & QuoteIdentifier(m_strMyFieldName(lngF)) & " char(11);"
                Else
                    strSQL = "ALTER TABLE ExportLocate ADD COLUMN " & QuoteIdentifier(m_strMyFieldName(lngF)) & " char(100);"
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataX()
            End If
        Next lngF

        ' With the name "Hit" and count 3, this adds columns Hit1, Hit2 and Hit3 of one character
        ' each. The export INSERT never lists them, so they stay empty.
        shoAttachCount = Val(Trim(txtExtraNumber.Text))
        strAttachTo = Trim(txtExtraName.Text)

        If shoAttachCount > 0 And strAttachTo > "" Then
            For lngF = 1 To shoAttachCount
                strExtraCount = Trim(CStr(lngF))
                strSQL = "ALTER TABLE ExportLocate ADD COLUMN " & QuoteIdentifier(strAttachTo & strExtraCount) & " char(1);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataX()
            Next lngF
        End If

        ' DISTINCT removes the duplicate rows that the joins to Judgment and Payment1 produce when
        ' a debtor has several accounts. Each "= False OR IS NULL" pair below treats a missing
        ' flag as false.
        strSQL = "SELECT DISTINCT Debtors.IdNumber, Debtors.D_SSN"
        strSQL += " FROM ((Debtors INNER JOIN DebtorIndex ON (Debtors.IdNumber = DebtorIndex.IdNumber) AND"
        strSQL += " (Debtors.OnlineID = DebtorIndex.OnlineID)) INNER JOIN Judgment ON (DebtorIndex.AccountNumber = Judgment.AccountNumber) AND"
        strSQL += " (DebtorIndex.OnlineID = Judgment.OnlineID)) INNER JOIN Payment1 ON (DebtorIndex.AccountNumber = Payment1.AccountNumber) AND"
        strSQL += " (DebtorIndex.OnlineID = Payment1.OnlineID)"
        strSQL += " WHERE (Judgment.Satisfied = False OR Judgment.Satisfied IS NULL)"
        strSQL += " AND (Judgment.Closed = False OR Judgment.Closed IS NULL)"
        strSQL += " AND (Judgment.Purged = False OR Judgment.Purged IS NULL)"
        strSQL += " AND (Judgment.PendingBK = False OR Judgment.PendingBK IS NULL)"
        strSQL += " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strSQL += " AND Debtors.D_FIRST_NAME > ''"
        ' InvariantCulture always writes a period as the decimal separator, so the SQL literal is
        ' the same under a comma-decimal culture.
        strSQL += " AND Payment1.CurrentBalance > " & shoMinDollars.ToString(System.Globalization.CultureInfo.InvariantCulture)
        If rdoTypePOE.Checked = True Then strSQL += " AND (Debtors.NoDoPOESearches = False OR Debtors.NoDoPOESearches IS NULL)"
        If rdoTypeBank.Checked = True Then strSQL += " AND (Debtors.NoDoBankSearches = False OR Debtors.NoDoBankSearches IS NULL)"
        strSQL += " AND (Debtors.Active_Execution = False OR Debtors.Active_Execution IS NULL)"
        strSQL += " AND (Debtors.Active_Payment = False OR Debtors.Active_Payment IS NULL)"
        ' Limits every candidate to the OnlineID of the currently selected database,
        ' p_shoDataBase.
        strSQL += " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        ' These lines build one parenthesised OR group. With both boxes checked the result is "
        ' AND (Judgment.Collection = True OR Judgment.Judgment = True)". With only Judgment
        ' checked it is " AND (Judgment.Judgment = True)". With neither checked, no type filter is
        ' added.
        If chkDoCollection.Checked = True Then strSQL += " AND (Judgment.Collection = True"
        If chkDoCollection.Checked = True And chkDoJudgment.Checked = True Then strSQL += " OR "
        If chkDoJudgment.Checked = True Then
            If chkDoCollection.Checked = True Then
                strSQL += "Judgment.Judgment = True"
            Else
                strSQL += " AND (Judgment.Judgment = True"
            End If
        End If
        If chkDoCollection.Checked = True Or chkDoJudgment.Checked = True Then strSQL += ")"
        ' Excludes blank SSNs and one specific fixed value.
        If chkNeedSSN.Checked = True Then
            strSQL += " AND Debtors.D_SSN > ''"
            strSQL += " AND Debtors.D_SSN <> '123-45-6789'"
        End If
        If chkNeedAddress.Checked = True Then strSQL += " AND Debtors.D_ADDRESS > ''"
        strSQL += ";"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' A "3" read fills m_recSelect3. The loop below reads that table, while the per-debtor
        ' checks reuse m_recSelect2.
        m_strWhichRead = "3"
        ReadData()

        If m_recSelect3.Rows.Count > 0 Then
            ' Maximum is one above the row count, so setting Value to lngE + 1 never goes past the
            ' range.
            ProgressBar1.Maximum = m_recSelect3.Rows.Count + 1
            For lngE = 0 To m_recSelect3.Rows.Count - 1
                ProgressBar1.Value = lngE + 1
                lblPanelLabel.Text = "Processing Data. Step 1 of 2:  Record: " & CStr(lngE + 1) & " of " & CStr(m_recSelect3.Rows.Count)
                ' Lets the panel label and progress bar repaint during the long loop.
                Application.DoEvents()

                strSearchInfo(1) = Trim(m_recSelect3.Rows(lngE).Item("D_SSN").ToString)
                ' Single quotes in the ID are doubled here because the ID goes straight into SQL
                ' literals in this step and into the EmploymentTemp insert.
                strCheckID = Replace(Trim(m_recSelect3.Rows(lngE).Item("IDNumber").ToString), "'", "''")

                ' Blanking an SSN that contains a quote makes it fail the length test below when
                ' an SSN is required.
                If InStr(strSearchInfo(1), "'") > 0 Then
                    strSearchInfo(1) = ""
                End If

                ' Rejects an SSN that contains an X in either case, or whose length is not 9 or
                ' 11. For example, a 10-character value is rejected.
                shoDoRecord = 1
                If InStr(UCase(strSearchInfo(1)), "X") > 0 Then shoDoRecord = 0
                If Len(strSearchInfo(1)) <> 9 And Len(strSearchInfo(1)) <> 11 Then shoDoRecord = 0
                ' When no SSN is required, the shape checks above are overridden and every
                ' candidate continues.
                If chkNeedSSN.Checked = False Then shoDoRecord = 1

                ' Each check runs only while the record is still accepted, and each one reads
                ' m_recSelect2 right after its own ReadData. Here, an active garnishment naming
                ' the debtor in any of the four debtor slots rejects the record.
                If shoDoRecord = 1 Then
                    strSQL = "SELECT AutoNumber FROM Garnishments"
                    strSQL = strSQL & " WHERE (DebtorID1 = '" & strCheckID & "'"
                    strSQL = strSQL & " OR DebtorID2 = '" & strCheckID & "'"
                    strSQL = strSQL & " OR DebtorID3 = '" & strCheckID & "'"
                    strSQL = strSQL & " OR DebtorID4 = '" & strCheckID & "')"
                    strSQL += " AND ActiveGarnishment = True"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then shoDoRecord = 0
                End If

                ' Rejects a debtor that has a non-deleted LetterTable row with letter number '12'.
                If shoDoRecord = 1 Then
                    strSQL = "SELECT AutoNumber FROM LetterTable"
                    strSQL = strSQL & " WHERE IdNumber = '" & strCheckID & "'"
                    strSQL += " AND LetterNumber = '12'"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then shoDoRecord = 0
                End If

                ' Rejects a debtor already on this locate (m_strRecordID) whose expiry is today or
                ' later. Because the test is >=, an entry that expires today still counts.
                If shoDoRecord = 1 Then
                    strSQL = "SELECT Autonumber FROM SearchDates WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND LocateRI = '" & m_strRecordID & "'"
                    strSQL += " AND LocateExpireDate >= TodayDate"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IdNumber = '" & strCheckID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then shoDoRecord = 0
                End If

                ' Rejects a debtor whose next search date for this locate is after today. Because
                ' the test is a strict >, a next search date of today does not block.
                If shoDoRecord = 1 Then
                    strSQL = "SELECT Autonumber FROM SearchDates WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND LocateRI = '" & m_strRecordID & "'"
                    strSQL += " AND NextSearchDate > TodayDate"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IdNumber = '" & strCheckID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then shoDoRecord = 0
                End If

                ' The debtor must have a SearchDates row for every LocateRI in lstWaterfallIDs.
                ' With the list {A, B} and rows for A only, the flags end as 1 and 0, so the
                ' debtor is rejected. An empty list skips this check.
                If shoDoRecord = 1 Then
                    If lstWaterfallIDs.Items.Count > 0 Then
                        For lngL = 0 To lstWaterfallIDs.Items.Count - 1
                            shoNumber(lngL) = 0
                        Next lngL
                        strSQL = "SELECT LocateRI FROM SearchDates WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                        strSQL = strSQL & " AND IdNumber = '" & strCheckID & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "2"
                        ReadData()
                        ' A debtor with no SearchDates rows at all fails any non-empty waterfall
                        ' list.
                        If m_recSelect2.Rows.Count = 0 Then shoDoRecord = 0
                        If m_recSelect2.Rows.Count > 0 Then
                            For lngF = 0 To m_recSelect2.Rows.Count - 1
                                strNewName = Trim(m_recSelect2.Rows(lngF).Item("LocateRI").ToString)
                                For lngL = 0 To lstWaterfallIDs.Items.Count - 1
                                    If lstWaterfallIDs.Items(lngL) = strNewName Then
                                        shoNumber(lngL) = 1
                                    End If
                                Next lngL
                            Next lngF
                        End If
                        For lngL = 0 To lstWaterfallIDs.Items.Count - 1
                            If shoNumber(lngL) = 0 Then shoDoRecord = 0
                        Next lngL
                    End If
                End If

                ' When checked, any unexpired SearchDates row for any locate rejects the debtor,
                ' not only rows for this locate.
                If shoDoRecord = 1 And chkNoUseOnOther.Checked = True Then
                    strSQL = "SELECT Autonumber FROM SearchDates WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL += " AND LocateExpireDate > TodayDate"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IdNumber = '" & strCheckID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    If m_recSelect2.Rows.Count > 0 Then shoDoRecord = 0
                End If

                ' Finds the debtor's latest LocateDate for this locate. Blank dates are skipped.
                If shoDoRecord = 1 Then
                    strSQL = "SELECT LocateDate FROM SearchDates WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND LocateRI = '" & m_strRecordID & "'"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IdNumber = '" & strCheckID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    ' Starts at 1/1/1900, so a debtor never located on this list gets the earliest
                    ' date and is picked first in step 2. The date is parsed and printed in the
                    ' current culture.
                    Dim strOldDate As String = "1/1/1900"
                    If m_recSelect2.Rows.Count > 0 Then
                        Dim dteOldDate As Date = strOldDate
                        For lngF = 0 To m_recSelect2.Rows.Count - 1
                            strPeriod = Trim(m_recSelect2.Rows(lngF).Item("LocateDate").ToString)
                            If strPeriod > "" Then
                                If dteOldDate < CDate(strPeriod) Then dteOldDate = CDate(strPeriod)
                            End If
                        Next lngF
                        strOldDate = CStr(dteOldDate)
                    End If
                    strSQL = "INSERT INTO EmploymentTemp ("
                    strSQL += "IdNumber, OldLocateDate"
                    strSQL += ") VALUES ("
                    strSQL = strSQL & "'" & strCheckID & "',"
                    If strOldDate > "" Then
                        strSQL = strSQL & " '" & strOldDate & "'"
                    Else
                        strSQL += " NULL"
                    End If
                    strSQL += ");"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                End If
            Next lngE

            ' Sorting by OldLocateDate puts the debtors whose last locate here is longest ago
            ' first. Step 2 takes rows from the top.
            strSQL = "SELECT IdNumber FROM EmploymentTemp ORDER BY OldLocateDate;"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadDataW()

            If m_recSelect1.Rows.Count > 0 Then
                ' With 999 requested, every row is taken. A request above the row count is cut
                ' down, so asking for 50 when 30 rows exist gives 30.
                If shoNumberOnList = 999 Then shoNumberOnList = m_recSelect1.Rows.Count
                If shoNumberOnList > m_recSelect1.Rows.Count Then shoNumberOnList = m_recSelect1.Rows.Count

                ProgressBar1.Maximum = shoNumberOnList + 1
                For lngE = 0 To shoNumberOnList - 1
                    ProgressBar1.Value = lngE + 1
                    lblPanelLabel.Text = "Processing Data. Step 2 of 2:  Record: " & CStr(lngE + 1) & " of " & CStr(shoNumberOnList)
                    Application.DoEvents()

                    ' Reads the ID as it was stored, without escaping. Quotes are doubled again
                    ' where the ID goes into SQL below.
                    strCheckID = Trim(m_recSelect1.Rows(lngE).Item("IdNumber").ToString)

                    strSQL = "SELECT D_SSN, D_FIRST_NAME, D_LAST_NAME,"
                    strSQL += " D_ADDRESS, D_CITY, D_State,"
                    strSQL += " D_Zip, D_DOB, D_Phone1, D_Phone2"
                    strSQL += " FROM Debtors"
                    strSQL = strSQL & " WHERE IDNumber = '" & Replace(strCheckID, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()
                    ' When the debtor is missing from Debtors, nothing is written for this slot,
                    ' so fewer rows than requested can result.
                    If m_recSelect2.Rows.Count > 0 Then
                        ' Slot 1 is the OnlineID and the ID joined by "#".
                        strPopulateInfo(1) = p_strOnlineID(p_shoDataBase) & "#" & strCheckID
                        strPopulateInfo(3) = Trim(m_recSelect2.Rows(0).Item("D_LAST_NAME").ToString)
                        strPopulateInfo(4) = Trim(m_recSelect2.Rows(0).Item("D_FIRST_NAME").ToString)
                        strPopulateInfo(5) = Trim(m_recSelect2.Rows(0).Item("D_ADDRESS").ToString)
                        strPopulateInfo(6) = Trim(m_recSelect2.Rows(0).Item("D_CITY").ToString)
                        strPopulateInfo(7) = Trim(m_recSelect2.Rows(0).Item("D_State").ToString)
                        strPopulateInfo(8) = Trim(m_recSelect2.Rows(0).Item("D_Zip").ToString)
                        strPopulateInfo(9) = Trim(m_recSelect2.Rows(0).Item("D_SSN").ToString)
                        strPopulateInfo(10) = Trim(m_recSelect2.Rows(0).Item("D_DOB").ToString)
                        strPopulateInfo(11) = Trim(m_recSelect2.Rows(0).Item("D_Phone1").ToString)
                        strPopulateInfo(12) = Trim(m_recSelect2.Rows(0).Item("D_Phone2").ToString)

                        ' Cuts the last name at its first "(", so "Lane (formerly Hill)" becomes
                        ' "Lane".
                        If InStr(strPopulateInfo(3), "(") > 0 Then
                            strPopulateInfo(3) = Strings.Left(strPopulateInfo(3), InStr(strPopulateInfo(3), "(") - 1)
                            strPopulateInfo(3) = Trim(strPopulateInfo(3))
                        End If
                        ' Slot 2 is the first name, a space, then the trimmed last name.
                        strPopulateInfo(2) = strPopulateInfo(4) & " " & strPopulateInfo(3)

                        ' m_strMyOrder maps each export column to a data slot; for example, "9"
                        ' puts the SSN in that column. A blank entry gives slot 0, which is never
                        ' filled and ends up empty in the INSERT. An entry above 20 throws
                        ' IndexOutOfRangeException.
                        For lngF = 1 To 20
                            shoSearchWhich = Val(m_strMyOrder(lngF))
                            strSearchInfo(lngF) = strPopulateInfo(shoSearchWhich)
                        Next lngF

                        ' Doubles each single quote character by character, so a'b becomes a''b,
                        ' because these values are placed inside quoted SQL literals.
                        For lngF = 1 To 20
                            strLooperField = strSearchInfo(lngF)
                            If InStr(strLooperField, "'") > 0 Then
                                strLastName = ""
                                For lngL = 1 To Len(strLooperField)
                                    strPeriod = Mid(strLooperField, lngL, 1)
                                    If strPeriod = "'" Then
                                        strLastName += "'"
                                    End If
                                    strLastName += strPeriod
                                Next lngL
                                strSearchInfo(lngF) = strLastName
                            End If
                        Next lngF

                        ' FinalLocate keeps the ID of every debtor exported on this run.
                        strSQL = "INSERT INTO FinalLocate (IdNumber"
                        strSQL = strSQL & ") VALUES ('" & Replace(strCheckID, "'", "''") & "'"
                        strSQL += ");"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteDataW()

                        ' Index 1 is always included. Indexes 2 to 20 use the same non-empty test
                        ' for both the column list and the value list, so the two lists have equal
                        ' counts.
                        strSQL = "INSERT INTO ExportLocate (" & QuoteIdentifier(m_strMyFieldName(1))
                        For lngF = 2 To 20
                            If m_strMyFieldName(lngF) > "" Then
                                strSQL = strSQL & ", " & QuoteIdentifier(m_strMyFieldName(lngF))
                            End If
                        Next lngF
                        strSQL = strSQL & ") VALUES ('" & strSearchInfo(1) & "'"
                        For lngF = 2 To 20
                            If m_strMyFieldName(lngF) > "" Then
                                strSQL = strSQL & ", '" & strSearchInfo(lngF) & "'"
                            End If
                        Next lngF
                        strSQL += ");"
                        If m_ConnectionX.State = ConnectionState.Closed Or m_ConnectionX.State = ConnectionState.Broken Then GetConnectionX()
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteDataX()

                        ' Counts each export row written. Debtors missing from the
                        ' Debtors query add nothing.
                        shoRecordAdded += 1
                    End If '# of records selected
                Next lngE
            End If
            ' Finalize is enabled here and may be disabled again by the minimum check below.
            Panel3.Visible = False
            System.Windows.Forms.Cursor.Current = Cursors.Default
            cmdFinalizeLocate.Enabled = True
            ' The minimum is checked against the rows actually written. For example, a minimum of 25
            ' with 20 written keeps Finalize disabled.
            If shoRecordAdded > 0 Then
                If shoRecordAdded < shoMinNumber Then
                    cmdFinalizeLocate.Enabled = False
                    MsgBox("You have less than the " & CStr(shoMinNumber) & " required records for this locate. You have " & CStr(shoRecordAdded) & " records!", MsgBoxStyle.Critical)
                Else
                    MsgBox(CStr(shoRecordAdded) & " records have been populated into the ExportLocate table in the ExportLocate database located at C:\DraraFen\ExportLocate.mdb - you can data merge your spreadsheet to that table now. " &
                           "If happy with results, make sure to finalize your locate in order to mark your debtors as having this locate done and to prevent debtors from duplicating onto other lists.", MsgBoxStyle.Information)
                End If
            End If
        End If
        ' Covers both a candidate query that returned nothing and candidates that were all
        ' rejected, because shoRecordAdded starts at 0.
        If shoRecordAdded = 0 Then
            Panel3.Visible = False
            System.Windows.Forms.Cursor.Current = Cursors.Default
            cmdFinalizeLocate.Enabled = False
            MsgBox("No debtors were found with your requirements. If you think this is wrong, first check your requirements before contact support.", MsgBoxStyle.Information)
        End If
        ' Runs on every path that reaches the end, so the panel and cursor are reset even after
        ' the messages above.
        Panel3.Visible = False
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Wraps a name in square brackets and doubles any closing bracket, so "a]b" becomes "[a]]b]".
    ''' Names with spaces or reserved words can then be used as columns.
    ''' </summary>
    Private Shared Function QuoteIdentifier(strName As String) As String
        Return "[" & Replace(strName, "]", "]]") & "]"
    End Function


End Class
