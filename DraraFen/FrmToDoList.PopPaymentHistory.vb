Imports System.Data.OleDb
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub PopPaymentHistory()
        Dim intPtr As Long
        Dim strSQL As String
        Dim i5 As Short
        Dim j5 As Short
        Dim strAcct As String
        Dim strCase As String
        Dim strDate As String
        Dim strJD As String
        Dim i As Short
        Dim dtmAward As String
        Dim unbPayments(10) As String
        Dim unbDates(10) As String
        Dim unbPayments1 As String
        Dim unbTotal As Decimal
        Dim intCnt As Short
        Dim iQuoteLoc As Short
        Dim strhold1 As String
        Dim strHold2 As String
        Dim strHold As String
        Dim unbSavedPayments As String
        Dim unbInterestDate As String
        Dim strJD2 As String
        Dim strHoldName As String
        Dim strDoubled As String
        Dim strOneChar As String
        Dim shoChar As Short
        Dim datval1 As Date
        Dim datval2 As Date
        'before 60 days ago?
        Dim i2 As Short = -60
        ' datval2 is the cutoff, and a payment counts only when its date is strictly later. For
        ' example, run on 10 March in a non-leap year, the cutoff is 9 January, so a 9 January
        ' payment is left out and a 10 January payment is kept.
        datval2 = DateAdd(DateInterval.Day, i2, Today)
        Cursor.Current = Cursors.WaitCursor
        lstHistory.Items.Clear()
        Label33.Text = "Accounts by Payments"

        ' The scratch table is emptied first so rows from an earlier call do not mix with this
        ' one. Before each write the W connection is reopened if it is closed or broken.
        strSQL = "DELETE ToDoListPaymentHistory.* FROM ToDoListPaymentHistory;"
        If m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        ' i5 = 1 limits the query to one assignee. Checking chkAdmin lifts the limit. When
        ' p_shoToDoSelect is 1 and a name is chosen in lstWhoAssigned, the limit comes back with
        ' that name in place of the user's own ID, even for an admin.
        i5 = 1
        strAcct = p_strUserID(p_shoDataBase)
        If chkAdmin.Checked = True Then i5 = 0
        If p_shoToDoSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            i5 = 1
            strAcct = Trim(lstWhoAssigned.Text)
        End If
        strSQL = "SELECT Payment1.LastDate2, Payment1.LastDate3, Payment1.LastDate4, Payment1.LastDate5, Judgment.AccountNumber,"
        strSQL = strSQL & " Judgment.JD_Agreement_Name, Judgment.AwardDate, Judgment.CaseNumber, Payment1.LastPayment2, Payment1.LastPayment3,"
        strSQL = strSQL & " Payment1.LastPayment4, Payment1.LastPayment5, Payment1.SavedPayments, Judgment.InterestDate"
        strSQL = strSQL & " FROM Judgment INNER JOIN Payment1 ON ((Judgment.OnlineID = Payment1.OnlineID) AND (Judgment.AccountNumber = Payment1.AccountNumber))"
        strSQL = strSQL & " WHERE judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        If i5 = 1 Then strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strAcct, "'", "''") & "'"
        ' With both boxes checked the filter is (Judgment = True OR Collection = True). With one
        ' box checked only that flag is required, and with neither checked no type filter is
        ' added.
        If chkSeeJudgments.Checked = True Or
            chkSeeCollections.Checked = True Then
            strSQL = strSQL & " AND ("
            If chkSeeJudgments.Checked = True Then strSQL = strSQL & "Judgment.Judgment = True"
            If chkSeeCollections.Checked = True Then
                If chkSeeJudgments.Checked = True Then strSQL = strSQL & " OR "
                strSQL = strSQL & "Judgment.Collection = True"
            End If
            strSQL = strSQL & ")"
        End If
        strSQL = strSQL & " AND (Judgment.Closed = False OR Judgment.closed is null)"
        strSQL = strSQL & " AND (Judgment.purged = False OR Judgment.purged is null)"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "x"
        ReadData()

        If m_recSelectX.Rows.Count > 0 Then
            For intPtr = 0 To m_recSelectX.Rows.Count - 1
                ' DBNull fields come back as empty strings after ToString, and the checks below
                ' treat an empty string as a missing value.
                strAcct = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("AccountNumber").ToString)
                strCase = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("CaseNumber").ToString)
                strJD = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("JD_Agreement_Name").ToString)
                unbSavedPayments = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("SavedPayments").ToString)
                dtmAward = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("AwardDate").ToString)
                unbInterestDate = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("InterestDate").ToString)
                unbDates(2) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastDate2").ToString)
                unbDates(3) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastDate3").ToString)
                unbDates(4) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastDate4").ToString)
                unbDates(5) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastDate5").ToString)
                unbPayments(2) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastPayment2").ToString)
                unbPayments(3) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastPayment3").ToString)
                unbPayments(4) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastPayment4").ToString)
                unbPayments(5) = Trim(m_recSelectX.Rows(CInt(intPtr)).Item("LastPayment5").ToString)
                strHoldName = strJD
                ' The debtor name is placed in the INSERT below without Replace, so its
                ' apostrophes are doubled here by hand to keep it inside the SQL literal; the
                ' other values are escaped with Replace at the insert.
                If InStr(strHoldName, "'") > 0 Then
                    strDoubled = ""
                    For shoChar = 1 To Len(strHoldName)
                        strOneChar = Mid(strHoldName, shoChar, 1)
                        If strOneChar = "'" Then strDoubled = strDoubled & "'"
                        strDoubled = strDoubled & strOneChar
                    Next shoChar
                    strJD = strDoubled
                End If

                ' i5 is reused here as the slot counter for LastDate2 to LastDate5; its role as
                ' the assignee flag ended once the query ran. Only slots 2 to 5 of unbDates and
                ' unbPayments are filled and read.
                For i5 = 2 To 5
                    If unbDates(i5) > "" Then
                        ' A dated slot with no amount is treated as a payment of 0, which the
                        ' award-date and interest-date checks can then drop.
                        If unbPayments(i5) = "" Then unbPayments(i5) = "0"
                        j5 = 0
                        datval1 = CDate(unbDates(i5))
                        If datval1 > datval2 Then j5 = 1
                        ' A zero payment dated on the award date or on the interest date is
                        ' dropped, even inside the 60-day window, while a non-zero payment on
                        ' those dates is kept. For example, a 0 entry on the award date gives j5 =
                        ' 0, but 150 on the same date keeps j5 = 1.
                        If dtmAward > "" And j5 = 1 Then
                            If CDate(dtmAward) = datval1 And CDec(unbPayments(i5)) = 0 Then j5 = 0
                        End If
                        If unbInterestDate > "" And j5 = 1 Then
                            If CDate(unbInterestDate) = datval1 And CDec(unbPayments(i5)) = 0 Then j5 = 0
                        End If
                        If j5 = 1 Then
                            strSQL = "INSERT INTO ToDoListPaymentHistory (AccountNumber,"
                            strSQL = strSQL & " CaseNumber, PaymentDate, PaymentAmount, JDName"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strAcct, "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(strCase, "'", "''") & "'"
                            ' The date and amount are stored as the text read from the row. The
                            ' final read converts them back with CDate and FormatCurrency.
                            strSQL = strSQL & ", '" & Replace(unbDates(i5), "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(unbPayments(i5), "'", "''") & "'"
                            strSQL = strSQL & ", '" & strJD & "'"
                            strSQL = strSQL & ");"
                            If m_ConnectionW.State = ConnectionState.Closed Or
                                m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            WriteDataW()
                        End If
                    End If
                Next i5

                ' Payment2 is read only when SavedPayments is above zero. An empty value counts as
                ' 0, so an account without saved payments skips this query.
                unbTotal = If(unbSavedPayments = "", 0D, CDec(unbSavedPayments))
                If unbTotal > 0 Then
                    strSQL = "SELECT PaymentDate, Payment FROM Payment2"
                    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND Accountnumber = '" & Replace(strAcct, "'", "''") & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    ' This read replaces m_recSelectR but not m_recSelectX, so the outer loop over
                    ' the Judgment rows keeps its own table.
                    m_strWhichRead = "R"
                    ReadData()

                    If m_recSelectR.Rows.Count > 0 Then
                        ' The same 60-day, award-date and interest-date rules used for the
                        ' Payment1 slots are applied to each Payment2 row.
                        For i5 = 0 To CInt(m_recSelectR.Rows.Count - 1)
                            strDate = Trim(m_recSelectR.Rows(i5).Item("PaymentDate").ToString)
                            unbPayments1 = Trim(m_recSelectR.Rows(i5).Item("Payment").ToString)
                            If unbPayments1 = "" Then unbPayments1 = "0"
                            j5 = 0
                            datval1 = CDate(strDate)
                            If datval1 > datval2 Then j5 = 1
                            If dtmAward > "" And j5 = 1 Then
                                If CDate(dtmAward) = CDate(strDate) And CDec(unbPayments1) = 0 Then j5 = 0
                            End If
                            If unbInterestDate > "" And j5 = 1 Then
                                If CDate(unbInterestDate) = CDate(strDate) And CDec(unbPayments1) = 0 Then j5 = 0
                            End If
                            If j5 = 1 Then
                                strSQL = "INSERT INTO ToDoListPaymentHistory (AccountNumber,"
                                strSQL = strSQL & " CaseNumber, PaymentDate, PaymentAmount, JDName"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & Replace(strAcct, "'", "''") & "'"
                                strSQL = strSQL & ", '" & Replace(strCase, "'", "''") & "'"
                                strSQL = strSQL & ", '" & Replace(strDate, "'", "''") & "'"
                                strSQL = strSQL & ", '" & Replace(unbPayments1, "'", "''") & "'"
                                strSQL = strSQL & ", '" & strJD & "'"
                                strSQL = strSQL & ");"
                                If m_ConnectionW.State = ConnectionState.Closed Or
                                    m_ConnectionW.State = ConnectionState.Broken Then
                                    GetConnectionW()
                                End If
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strSQL
                                WriteDataW()
                            End If
                        Next i5
                    End If
                End If
            Next intPtr

            ' The scratch table is read back through ReadDataW, on the connection it was written
            ' to. When rdoAmount is checked, rows are sorted by PaymentAmount; otherwise the
            ' newest date comes first.
            strSQL = "SELECT ToDoListPaymentHistory.* FROM ToDoListPaymentHistory"
            If rdoAmount.Checked = True Then
                strSQL = strSQL & " ORDER BY PaymentAmount;"
            Else
                strSQL = strSQL & " ORDER BY PaymentDate Desc;"
            End If
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "R"
            ReadDataW()

            If m_recSelectR.Rows.Count > 0 Then
                For i5 = 0 To CInt(m_recSelectR.Rows.Count - 1)
                    strCase = Trim(m_recSelectR.Rows(i5).Item("CaseNumber").ToString)
                    strAcct = Trim(m_recSelectR.Rows(i5).Item("AccountNumber").ToString)
                    strDate = Trim(m_recSelectR.Rows(i5).Item("PaymentDate").ToString)
                    unbPayments1 = Trim(m_recSelectR.Rows(i5).Item("PaymentAmount").ToString)
                    strJD2 = Trim(m_recSelectR.Rows(i5).Item("JDName").ToString)
                    ' was getting a # between date and value
                    strDate = CStr(CDate(strDate))
                    strHoldName = strJD2
                    If InStr(strHoldName, "'") > 0 Then
                        strDoubled = ""
                        For shoChar = 1 To Len(strHoldName)
                            strOneChar = Mid(strHoldName, shoChar, 1)
                            If strOneChar = "'" Then strDoubled = strDoubled & "'"
                            strDoubled = strDoubled & strOneChar
                        Next shoChar
                        strJD2 = strDoubled
                    End If
                    ' was string screwing up sort order within case number
                    iQuoteLoc = InStr(strDate, "/")
                    If iQuoteLoc > 0 Then
                        strHold = Strings.Right(strDate, 4)
                        strhold1 = "0" & Strings.Left(strDate, iQuoteLoc - 1)
                        strhold1 = Strings.Right(strhold1, 2)
                        strHold2 = "0" & Mid(strDate, iQuoteLoc + 1, 2)
                        If Strings.Right(strHold2, 1) = "/" Then strHold2 = Strings.Left(strHold2, Len(strHold2) - 1)
                        strHold2 = Strings.Right(strHold2, 2)
                        strDate = strhold1 & "/" & strHold2 & "/" & strHold
                    End If
                    ' The first value is cut to 13 characters and followed by 3 spaces. The second
                    ' is cut at 26, which leaves it 10 characters and fits a padded date exactly.
                    ' The case number is cut at 59, giving it 30 characters. The name itself is
                    ' not cut.
                    If rdoAmount.Checked = True Then
                        strJD = FormatCurrency(unbPayments1) & Space(20)
                        strJD = Strings.Left(strJD, 13) & Space(3) & strDate & Space(20)
                        strJD = Strings.Left(strJD, 26) & Space(3) & strCase & Space(35)
                        ' The account number follows a "#" placed after 300 spaces, so it stays at
                        ' the end of the item, past the name.
                        strJD = Strings.Left(strJD, 59) & Space(3) & strJD2 & Space(300) & "#" & strAcct
                    Else
                        strJD = strDate & Space(20)
                        strJD = Strings.Left(strJD, 13) & Space(3) & FormatCurrency(unbPayments1) & Space(20)
                        strJD = Strings.Left(strJD, 26) & Space(3) & strCase & Space(35)
                        strJD = Strings.Left(strJD, 59) & Space(3) & strJD2 & Space(300) & "#" & strAcct
                    End If
                    lstHistory.Items.Add(strJD)
                Next i5
            End If
        End If
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Refreshes the CompanyInfo copies on the W and M connections from the main database's
    ''' CompanyInfo row. RPCompanyInfo supplies the list of columns and their types.
    ''' </summary>
    Private Sub RePopCompanyInfo()
        Dim strSQL As String
        Dim sngRecordCount As Long
        Dim sngCount As Long
        Dim strPhoneCheck As String
        Dim strholthis As String
        Dim strChar As String
        Dim strtemp As String
        Dim i As Short
        Dim shoFields As Short
        Dim unbFields(60) As String
        Dim unbData(60) As String
        Dim unbDataType(60) As String
        ' The same DELETE runs on both connections, so each copy is emptied before the new row is
        ' inserted. If no source row is found below, both copies stay empty.
        strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"
        If m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        If m_ConnectionM.State = ConnectionState.Closed Or
            m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataM()

        strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"
        If m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "W"
        ReadDataW()
        ' Field names and types are stored from index 1, so unbFields(1..shoFields) lines up with
        ' the loops below. The arrays have room for 60 entries, and a 61st RPCompanyInfo row would
        ' index past them.
        shoFields = CShort(m_recSelectW.Rows.Count)
        If m_recSelectW.Rows.Count > 0 Then
            For sngCount = 0 To m_recSelectW.Rows.Count - 1
                unbFields(CInt(sngCount + 1)) = Trim(m_recSelectW.Rows(CInt(sngCount)).Item("FieldName").ToString)
                unbDataType(CInt(sngCount + 1)) = Trim(m_recSelectW.Rows(CInt(sngCount)).Item("FieldType").ToString)
            Next sngCount
        End If

        ' RecordID > '' leaves out rows whose RecordID is empty or null.
        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        If m_Connection.State = ConnectionState.Closed Or
            m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "R"
        ReadMain()
        ' Only row 0 of the result is copied, even when several rows match.
        If m_recSelectR.Rows.Count > 0 Then
            For sngCount = 1 To CInt(shoFields)
                ' Each column named in RPCompanyInfo is looked up by name in the source row, so a
                ' name that CompanyInfo lacks raises an error here.
                unbData(CInt(sngCount)) = Trim(m_recSelectR.Rows(0).Item(unbFields(CInt(sngCount))).ToString)
                If UCase(unbFields(CInt(sngCount))) = "WHOOPENED" Then unbData(CInt(sngCount)) = ""
                ' A bit value other than TRUE (in any letter case, including empty) becomes False,
                ' and an empty money or numeric value becomes 0. This keeps the unquoted values
                ' written below from being empty.
                If unbDataType(CInt(sngCount)) = "bit" Then
                    If UCase(unbData(CInt(sngCount))) <> "TRUE" Then
                        unbData(CInt(sngCount)) = "False"
                    End If
                End If

                If unbDataType(CInt(sngCount)) = "money" Or
                    unbDataType(CInt(sngCount)) = "numeric" Then
                    If unbData(CInt(sngCount)) = "" Then unbData(CInt(sngCount)) = "0"
                End If
            Next sngCount

            ' Apostrophes are doubled in text and memo values so each value stays inside its
            ' quoted SQL literal.
            For sngCount = 1 To shoFields
                If unbDataType(CInt(sngCount)) = "text" Or
                    unbDataType(CInt(sngCount)) = "memo" Then
                    strholthis = unbData(CInt(sngCount))
                    If InStr(strholthis, "'") > 0 Then
                        strtemp = ""
                        For sngRecordCount = 1 To Len(strholthis)
                            strChar = Mid(strholthis, CInt(sngRecordCount), 1)
                            If strChar = "'" Then strtemp = strtemp & "'"
                            strtemp = strtemp & strChar
                        Next sngRecordCount
                        unbData(CInt(sngCount)) = strtemp
                    End If
                End If
            Next sngCount

            ' The column list follows the RPCompanyInfo order, and the values are appended in the
            ' same order, so column k receives unbData(k).
            strSQL = "INSERT INTO CompanyInfo (" & unbFields(1)
            For sngCount = 2 To shoFields
                strSQL = strSQL & ", " & unbFields(CInt(sngCount))
            Next sngCount
            strSQL = strSQL & ") VALUES ("

            ' The first value is handled outside the loop only so that it gets no leading comma; i
            ' records whether a type-specific branch has already written it. numeric, bit and
            ' money values go in unquoted. A datetime value becomes a quoted CDate string, or NULL
            ' when IsDate fails. Every other type is quoted.
            i = 0
            If unbDataType(1) = "numeric" Or
                unbDataType(1) = "bit" Or
                unbDataType(1) = "money" Then
                strSQL = strSQL & unbData(1)
                i = 1
            End If

            If unbDataType(1) = "datetime" Then
                If Not IsDate(unbData(1)) Then
                    strSQL = strSQL & "NULL"
                Else
                    strSQL = strSQL & "'" & CStr(CDate(unbData(1))) & "'"
                End If
                i = 1
            End If

            If i = 0 Then
                strSQL = strSQL & "'" & unbData(1) & "'"
            End If

            ' The remaining values follow the same rules, each preceded by a comma. For example,
            ' fields Name (text), Active (bit) and Opened (datetime) with the values O'Neil, empty
            ' and empty give VALUES ('O''Neil', False, NULL).
            For sngCount = 2 To shoFields
                i = 0
                If unbDataType(CInt(sngCount)) = "numeric" Or
                    unbDataType(CInt(sngCount)) = "bit" Or
                    unbDataType(CInt(sngCount)) = "money" Then
                    strSQL = strSQL & ", " & unbData(CInt(sngCount))
                    i = 1
                End If

                If unbDataType(CInt(sngCount)) = "datetime" Then
                    If Not IsDate(unbData(CInt(sngCount))) Then
                        strSQL = strSQL & ", " & "NULL"
                    Else
                        strSQL = strSQL & ", " & "'" & CStr(CDate(unbData(CInt(sngCount)))) & "'"
                    End If
                    i = 1
                End If

                If i = 0 Then
                    strSQL = strSQL & ", " & "'" & unbData(CInt(sngCount)) & "'"
                End If
            Next sngCount
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The identical INSERT is sent to the W connection and then to the M connection, so
            ' both copies hold the same row.
            WriteDataW()
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataM()
        End If
    End Sub

End Class
