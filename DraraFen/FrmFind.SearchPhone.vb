' SearchPhone looks for a typed phone fragment in five places in the current database: debtors,
' creditors, attorney phones on judgments, courts and sheriffs, and other addresses. Each place
' gets a LIKE query that goes through m_strSQL, m_strErrorLine and m_strWhichRead into ReadData,
' and the rows are then read back from m_recSelect1. Each phone column of each row is checked
' again, and every column that holds the fragment becomes one line in lstResults. The line is a
' padded phone and label, then a run of '#' marks whose count names the source table, then the ID,
' the online ID and the database number. OnlineSQL rewrites TRUE and FALSE literals in m_strSQL as
' quoted text for non-local databases. GetConnection and GetConnectionDB1 to DB5 each reopen one
' connection, retrying silently before asking the user.
Imports System.Data.OleDb
Partial Public Class FrmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills lstResults and the match count labels from txtSearchPhone, using the form fields and
    ''' arrays below as scratch state for the five searches.
    ''' </summary>
    Private Sub SearchPhone()
        Dim i As Long
        Dim strPrint As String
        Dim strName As String
        Dim strIDNumber As String
        ' The three arrays have indexes 0 to 20, but each section uses only 1 up to its own number
        ' of phone columns, at most 6, one slot per column of the current row.
        Dim shoHit(20) As Short
        Dim strTarget(20) As String
        Dim strSource(20) As String
        Dim lngReminders As Long
        Dim strPhone As String
        Dim strSearchPhone As String
        Dim lngFirst As Long
        Dim lngLast As Long
        Dim strCaption As String
        Dim strSQLLocal As String
        Dim strWho As String
        Dim shoAll As Short

        ' The trimmed text is written back to the box, so the list lines and the next search both
        ' use the trimmed value.
        txtSearchPhone.Text = Trim(txtSearchPhone.Text)
        ' An apostrophe would end the quoted LIKE pattern built below, so such input ends the
        ' search here instead of being escaped. The list is left untouched in that case.
        If txtSearchPhone.Text = "" Or InStr(txtSearchPhone.Text, "'") > 0 Then
            Exit Sub
        End If

        ' The button and the count labels stay off until the last section finishes, and they are
        ' turned back on only at the end of this Sub.
        cmdFindPhone.Enabled = False
        lblMatchHeader.Visible = False
        lblMatches.Visible = False

        ' shoAll = 1 adds a Judgment.WhoAssigned filter to the debtor, creditor and attorney
        ' queries. By default the filter is the current user's ID.
        shoAll = 1
        strWho = p_strUserID(p_shoDataBase)
        ' A checked admin box removes the WhoAssigned filter, so all assignees' records are
        ' searched.
        If chkAdmin.Checked = True Then
            shoAll = 0
        End If
        ' This test overrides the admin box. When the find-select setting for this database is 1
        ' and any name is chosen, the filter comes back with that name. For example, admin checked
        ' and "X" chosen gives shoAll 1 and strWho "X".
        If p_shoFindSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            shoAll = 1
            strWho = Trim(lstWhoAssigned.Text)
        End If

        Cursor.Current = Cursors.WaitCursor
        lstResults.Items.Clear()

        strSearchPhone = txtSearchPhone.Text
        ' The same fragment is used for every phone column below. For example, an input of 555
        ' gives " LIKE '%555%'", which matches 555 anywhere in the column.
        strPhone = " LIKE '%" & strSearchPhone & "%'"
        lngFirst = 0
        lngLast = 0

        'first search debtors table and DebtorsOther table
        strSQLLocal = "SELECT DebtorsOther.EPhone, DebtorsOther.BankPhone, Debtors.D_Phone1, Debtors.D_Phone2, Debtors.IDNumber, Debtors.D_MAILNAME"
        ' Inner joins mean a debtor is found only if it has matching DebtorsOther, DebtorIndex and
        ' Judgment rows. There is no DISTINCT, so a debtor tied to several judgments comes back
        ' once per judgment, and the same phone line is listed again each time.
        strSQLLocal = strSQLLocal & " FROM ((Debtors INNER JOIN DebtorsOther ON (Debtors.OnlineID = DebtorsOther.OnlineID) AND"
        strSQLLocal = strSQLLocal & " (Debtors.IdNumber = DebtorsOther.IDNumber)) INNER JOIN DebtorIndex ON (Debtors.IdNumber = DebtorIndex.IdNumber)"
        strSQLLocal = strSQLLocal & " AND (Debtors.OnlineID = DebtorIndex.OnlineID)) INNER JOIN Judgment ON (DebtorIndex.OnlineID = Judgment.OnlineID)"
        strSQLLocal = strSQLLocal & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
        strSQLLocal = strSQLLocal & " WHERE (Debtors.D_Phone1" & strPhone
        strSQLLocal = strSQLLocal & " OR Debtors.D_Phone2" & strPhone
        strSQLLocal = strSQLLocal & " OR DebtorsOther.EPHONE" & strPhone
        strSQLLocal = strSQLLocal & " OR DebtorsOther.BankPhone" & strPhone
        strSQLLocal = strSQLLocal & ")"
        ' A NeedDelete value of FALSE or NULL both count as not flagged. Each of the three joined
        ' tables must pass this test.
        strSQLLocal = strSQLLocal & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strSQLLocal = strSQLLocal & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
        strSQLLocal = strSQLLocal & " AND (DebtorsOther.NeedDelete = FALSE OR DebtorsOther.NeedDelete IS NULL)"
        If shoAll = 1 Then
            ' The assignee name has its apostrophes doubled. The search text itself is never
            ' escaped, because apostrophes were already rejected above.
            strSQLLocal = strSQLLocal & " AND Judgment.WhoAssigned = '" & Replace(strWho, "'", "''") & "'"
        End If
        ' Results are limited to the active database's online ID.
        strSQLLocal = strSQLLocal & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQLLocal
        ' Captures the source line number of this statement so an error report from the read can
        ' point at this query. Without debugging information GetFileLineNumber returns 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' All five sections set this to "1" and then read their rows from m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        ' Each section finishes reading m_recSelect1 before the next section's ReadData, since
        ' every section reads the same field.
        If m_recSelect1.Rows.Count > 0 Then
            For i = 0 To m_recSelect1.Rows.Count - 1
                ' ToString on a NULL column gives an empty string. InStr of the fragment in an
                ' empty string is 0, so a NULL phone never produces a line.
                strIDNumber = Trim(m_recSelect1.Rows(i).Item("IDNumber").ToString)
                strSource(1) = Trim(m_recSelect1.Rows(i).Item("D_Phone1").ToString)
                strSource(2) = Trim(m_recSelect1.Rows(i).Item("D_Phone2").ToString)
                strSource(3) = Trim(m_recSelect1.Rows(i).Item("EPHONE").ToString)
                strSource(4) = Trim(m_recSelect1.Rows(i).Item("BankPhone").ToString)
                strName = Trim(m_recSelect1.Rows(i).Item("D_MAILNAME").ToString)
                ' lngFirst and lngLast mark the slots used for this section's row. Here they are
                ' slots 1 to 4, for D_Phone1, D_Phone2, EPHONE and BankPhone.
                lngFirst = 1 : lngLast = 4
                ' Clears the hit flags of every slot for each row, so a match in the previous row
                ' does not carry over.
                For lngReminders = lngFirst To lngLast
                    strTarget(lngReminders) = strSource(lngReminders)
                    shoHit(lngReminders) = 0
                Next lngReminders
                For lngReminders = lngFirst To lngLast
                    ' The SQL query only says that some column matched; this check finds which
                    ' columns did. InStr takes the text literally, while LIKE treats % and _ as
                    ' wildcards. So a row found through a typed _ or % can add no line at all.
                    If InStr(strTarget(lngReminders), strSearchPhone) > 0 Then
                        shoHit(lngReminders) = 1
                    End If
                Next
                For lngReminders = lngFirst To lngLast
                    If shoHit(lngReminders) = 1 Then
                        ' Pads the phone to 25 characters and then cuts it at 25. A 12-character
                        ' phone gets 13 trailing spaces, and a 30-character value loses its last 5
                        ' characters.
                        strPrint = strSource(lngReminders) & Space(25)
                        strPrint = Strings.Left(strPrint, 25)
                        strPrint = strPrint & Space(1) & "Debtor: " & strName
                        ' After the label come 150 spaces, then one '#' marking a debtor line,
                        ' then the debtor ID. Creditor lines use two '#', attorney lines three,
                        ' court lines four and other-address lines five.
                        strPrint = strPrint & Space(150) & "#" & strIDNumber
                        ' The online ID follows six '#', and the database number follows seven.
                        strPrint = strPrint & "######" & p_strOnlineID(p_shoDataBase)
                        strPrint = strPrint & "#######" & Trim(p_shoDataBase)
                        If lngReminders > 0 Then lstResults.Items.Add(strPrint)
                    End If
                Next
            Next
        End If

        'second, search creditors table
        lngFirst = 0 : lngLast = 0
        ' One row comes back per judgment that names the creditor, so a creditor on several
        ' judgments is listed several times.
        strSQLLocal = "SELECT Creditors.*"
        strSQLLocal = strSQLLocal & " FROM Creditors INNER JOIN Judgment ON"
        strSQLLocal = strSQLLocal & " (Judgment.CreditorID = Creditors.IDNUMBER) AND"
        strSQLLocal = strSQLLocal & " (Judgment.OnlineID = Creditors.OnlineID)"
        strSQLLocal = strSQLLocal & " WHERE (Creditors.C_PrimaryPhone1" & strPhone
        strSQLLocal = strSQLLocal & " OR Creditors.C_PrimaryPhone2" & strPhone
        strSQLLocal = strSQLLocal & " OR Creditors.Other" & strPhone
        strSQLLocal = strSQLLocal & ")"
        strSQLLocal = strSQLLocal & " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
        ' As in the debtor query, shoAll = 1 keeps only creditors on judgments assigned to strWho.
        If shoAll = 1 Then strSQLLocal = strSQLLocal & " AND Judgment.WhoAssigned = '" & Replace(strWho, "'", "''") & "'"
        strSQLLocal = strSQLLocal & " AND Creditors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQLLocal
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For i = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(i).Item("IDNumber").ToString)
                strSource(1) = Trim(m_recSelect1.Rows(i).Item("C_PrimaryPhone1").ToString)
                strSource(2) = Trim(m_recSelect1.Rows(i).Item("C_PrimaryPhone2").ToString)
                strSource(3) = Trim(m_recSelect1.Rows(i).Item("Other").ToString)
                ' Creditor lines show C_CreditorsIDName as the caption after the phone.
                strCaption = Trim(m_recSelect1.Rows(i).Item("C_CreditorsIDName").ToString)
                ' Three phone columns are used here: C_PrimaryPhone1, C_PrimaryPhone2 and Other.
                lngFirst = 1 : lngLast = 3
                For lngReminders = lngFirst To lngLast
                    strTarget(lngReminders) = strSource(lngReminders)
                    shoHit(lngReminders) = 0
                Next lngReminders
                For lngReminders = lngFirst To lngLast
                    If InStr(strTarget(lngReminders), strSearchPhone) > 0 Then
                        shoHit(lngReminders) = 1
                    End If
                Next
                For lngReminders = lngFirst To lngLast
                    If shoHit(lngReminders) = 1 Then
                        strPrint = strSource(lngReminders) & Space(25)
                        strPrint = Strings.Left(strPrint, 25)
                        strPrint = strPrint & Space(1) & "Creditor: " & strCaption
                        ' Creditor lines use 100 padding spaces, not 150, and two '#' before the
                        ' creditor ID.
                        strPrint = strPrint & Space(100) & "##" & strIDNumber
                        strPrint = strPrint & "######" & p_strOnlineID(p_shoDataBase)
                        strPrint = strPrint & "#######" & Trim(p_shoDataBase)
                        If lngReminders > 0 Then lstResults.Items.Add(strPrint)
                    End If
                Next
            Next
        End If

        'third, search Judgment table for Attorneys
        lngFirst = 0 : lngLast = 0
        ' Only Judgment is searched here, with no NeedDelete test. The ID put on the line is
        ' AccountNumber, not an ID number.
        strSQLLocal = "SELECT Judgment.* FROM Judgment"
        strSQLLocal = strSQLLocal & " WHERE AttorneyPhone" & strPhone
        If shoAll = 1 Then strSQLLocal = strSQLLocal & " AND Judgment.WhoAssigned = '" & Replace(strWho, "'", "''") & "'"
        strSQLLocal = strSQLLocal & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQLLocal
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For i = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(i).Item("AccountNumber").ToString)
                strSource(1) = Trim(m_recSelect1.Rows(i).Item("AttorneyPhone").ToString)
                ' Attorney rows have a single phone column, so only slot 1 is used.
                lngFirst = 1 : lngLast = 1
                For lngReminders = lngFirst To lngLast
                    strTarget(lngReminders) = strSource(lngReminders)
                    shoHit(lngReminders) = 0
                Next lngReminders
                For lngReminders = lngFirst To lngLast
                    If InStr(strTarget(lngReminders), strSearchPhone) > 0 Then
                        shoHit(lngReminders) = 1
                    End If
                Next
                For lngReminders = lngFirst To lngLast
                    If shoHit(lngReminders) = 1 Then
                        ' Pads the phone to 35 and cuts it to 30, then adds 5 spaces, so the label
                        ' always starts at column 36.
                        strPrint = strSource(lngReminders) & Space(35)
                        strPrint = Strings.Left(strPrint, 30)
                        strPrint = strPrint & Space(5) & "Account"
                        ' Three '#' mark an attorney line, followed by the account number.
                        strPrint = strPrint & Space(50) & "###" & strIDNumber
                        strPrint = strPrint & "######" & p_strOnlineID(p_shoDataBase)
                        strPrint = strPrint & "#######" & Trim(p_shoDataBase)
                        If lngReminders > 0 Then lstResults.Items.Add(strPrint)
                    End If
                Next
            Next
        End If

        'fourth, search Courts_Sheriffs table
        lngFirst = 0 : lngLast = 0
        ' Courts and sheriffs get no WhoAssigned filter even when shoAll is 1. They are filtered
        ' only by NeedDelete and the online ID.
        strSQLLocal = "SELECT Courts_Sheriffs.* FROM Courts_Sheriffs WHERE"
        strSQLLocal = strSQLLocal & " (CourtPhone1" & strPhone
        strSQLLocal = strSQLLocal & " OR CourtPhone2" & strPhone
        strSQLLocal = strSQLLocal & " OR CourtFax" & strPhone
        strSQLLocal = strSQLLocal & " OR SheriffPhone1" & strPhone
        strSQLLocal = strSQLLocal & " OR SheriffPhone2" & strPhone
        strSQLLocal = strSQLLocal & " OR SheriffFax" & strPhone & ")"
        strSQLLocal = strSQLLocal & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQLLocal = strSQLLocal & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQLLocal
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For i = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(i).Item("IdNumber").ToString)
                strSource(1) = Trim(m_recSelect1.Rows(i).Item("CourtPhone1").ToString)
                strSource(2) = Trim(m_recSelect1.Rows(i).Item("CourtPhone2").ToString)
                strSource(3) = Trim(m_recSelect1.Rows(i).Item("CourtFax").ToString)
                strSource(4) = Trim(m_recSelect1.Rows(i).Item("SheriffPhone1").ToString)
                strSource(5) = Trim(m_recSelect1.Rows(i).Item("SheriffPhone2").ToString)
                strSource(6) = Trim(m_recSelect1.Rows(i).Item("SheriffFax").ToString)
                ' Six slots are used here: court phones 1 and 2, court fax, sheriff phones 1 and
                ' 2, and sheriff fax. A row whose court and sheriff numbers both match adds one
                ' line per matching column.
                lngFirst = 1 : lngLast = 6
                For lngReminders = lngFirst To lngLast
                    strTarget(lngReminders) = strSource(lngReminders)
                    shoHit(lngReminders) = 0
                Next lngReminders
                For lngReminders = lngFirst To lngLast
                    If InStr(strTarget(lngReminders), strSearchPhone) > 0 Then
                        shoHit(lngReminders) = 1
                    End If
                Next
                For lngReminders = lngFirst To lngLast
                    If shoHit(lngReminders) = 1 Then
                        strPrint = strSource(lngReminders) & Space(35)
                        strPrint = Strings.Left(strPrint, 30)
                        strPrint = strPrint & Space(5) & "Court/Sheriff"
                        ' Four '#' mark a court or sheriff line.
                        strPrint = strPrint & Space(50) & "####" & strIDNumber
                        strPrint = strPrint & "######" & p_strOnlineID(p_shoDataBase)
                        strPrint = strPrint & "#######" & Trim(p_shoDataBase)
                        If lngReminders > 0 Then lstResults.Items.Add(strPrint)
                    End If
                Next
            Next
        End If

        'fifth, search OtherAddresses table
        lngFirst = 0 : lngLast = 0
        ' Other addresses are also searched without the WhoAssigned filter.
        strSQLLocal = "SELECT OtherAddresses.* FROM OtherAddresses WHERE"
        strSQLLocal = strSQLLocal & " (Phone1" & strPhone
        strSQLLocal = strSQLLocal & " OR Phone2" & strPhone
        strSQLLocal = strSQLLocal & " OR Cell" & strPhone
        strSQLLocal = strSQLLocal & " OR Fax" & strPhone
        strSQLLocal = strSQLLocal & ") AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQLLocal = strSQLLocal & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQLLocal
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For i = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(i).Item("IdNumber").ToString)
                strSource(1) = Trim(m_recSelect1.Rows(i).Item("Phone1").ToString)
                strSource(2) = Trim(m_recSelect1.Rows(i).Item("Phone2").ToString)
                strSource(3) = Trim(m_recSelect1.Rows(i).Item("Cell").ToString)
                strSource(4) = Trim(m_recSelect1.Rows(i).Item("Fax").ToString)
                lngFirst = 1 : lngLast = 4
                For lngReminders = lngFirst To lngLast
                    strTarget(lngReminders) = strSource(lngReminders)
                    shoHit(lngReminders) = 0
                Next lngReminders
                For lngReminders = lngFirst To lngLast
                    If InStr(strTarget(lngReminders), strSearchPhone) > 0 Then
                        shoHit(lngReminders) = 1
                    End If
                Next
                For lngReminders = lngFirst To lngLast
                    If shoHit(lngReminders) = 1 Then
                        strPrint = strSource(lngReminders) & Space(35)
                        strPrint = Strings.Left(strPrint, 30)
                        strPrint = strPrint & Space(5) & "Other Addresses"
                        ' Five '#' mark an other-address line.
                        strPrint = strPrint & Space(50) & "#####" & strIDNumber
                        strPrint = strPrint & "######" & p_strOnlineID(p_shoDataBase)
                        strPrint = strPrint & "#######" & Trim(p_shoDataBase)
                        If lngReminders > 0 Then lstResults.Items.Add(strPrint)
                    End If
                Next
            Next
        End If

        ' The count is of list lines, not records. For example, one debtor with 555 in both
        ' D_Phone1 and D_Phone2 counts as 2.
        lblMatches.Text = lstResults.Items.Count
        cmdFindPhone.Enabled = True
        lblMatchHeader.Visible = True
        lblMatches.Visible = True
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works on m_strSQL in place, so it must run after the SQL is built and before it is copied
    ''' into a command. WriteData and WriteOnline call it in that order.
    ''' </summary>
    Private Sub OnlineSQL()

        'this routine is called whenever building some SQL commands
        'that need to be written for online.
        'Because TRUE is not recognized online, if we are using online
        'databases, we have to see if this expression was used:
        ' "= true" and replace it with "= 'True'"
        Dim lng As Long

        ' The local/online flag is read at index m_shoUseDatabase as that field stands, so it must
        ' already hold the target database. A flag of 1 means local, and the SQL is left
        ' unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Do
            ' The splice treats lng as the 1-based start of the match. For example, "A = TRUE;"
            ' has length 9 and a match at 3, giving Left 2 + "= 'TRUE'" + Right(9-3-5 = 1), which
            ' is "A = 'TRUE';". The loop stops only when 0 comes back, so the new quotes must hide
            ' each replaced TRUE from FindOutsideQuotes.
            lng = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lng > 0 Then
                ' The 5 is the length of "= TRUE" minus one.
                m_strSQL = Strings.Left(m_strSQL, lng - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lng - 5)
            End If
        Loop Until lng = 0
        Do
            lng = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lng > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lng - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lng - 5)
            End If
        Loop Until lng = 0
        'or "= false" and replace it with "= 'False'"
        Do
            ' The 6 below is the length of "= FALSE" minus one, so that pattern is removed whole.
            lng = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lng > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lng - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lng - 6)
            End If
        Loop Until lng = 0
        Do
            lng = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lng > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lng - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lng - 6)
            End If
        Loop Until lng = 0
        Do
            ' The 7 is the length of "<> FALSE" minus one. Only these five patterns are rewritten.
            lng = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lng > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lng - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lng - 7)
            End If
        Loop Until lng = 0

    End Sub

    ''' <summary>
    ''' Reopens the shared local connection. Callers run it only when the state is Closed or Broken.
    ''' </summary>
    Private Sub GetConnection()

        Dim shoError As Short
        On Error GoTo Connection_Error

        ' A Broken connection is closed first, so the Closed test below reopens it.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

Connection_Error:
        ' Each Resume reruns the failing statement at once, without waiting. So Open is tried 10
        ' times in total before the user is asked. shoError is never reset, so after a Yes every
        ' further failure asks again straight away.
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        ' Choosing No closes the form, but control still returns to the caller, which carries on
        ' with the connection not open.
        If response = MsgBoxResult.No Then        ' User chose No.
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry and prompt rules as GetConnection, but for online database 1. Unlike
    ''' GetConnection, it does not reset the cursor on success.
    ''' </summary>
    Private Sub GetConnectionDB1()

        Dim shoError As Short
        On Error GoTo Connection_Error

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        Exit Sub

Connection_Error:
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        If response = MsgBoxResult.No Then        ' User chose No.
            ' The message for choosing No differs from the local version, but the handling is the
            ' same: close the form and return to the caller.
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1, but for m_ConnectionDB2, which WriteData and WriteOnline use for
    ''' database number 2.
    ''' </summary>
    Private Sub GetConnectionDB2()

        Dim shoError As Short
        On Error GoTo Connection_Error

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        Exit Sub

Connection_Error:
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        If response = MsgBoxResult.No Then        ' User chose No.
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1, but for m_ConnectionDB3, used for database number 3.
    ''' </summary>
    Private Sub GetConnectionDB3()

        Dim shoError As Short
        On Error GoTo Connection_Error

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        Exit Sub

Connection_Error:
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        If response = MsgBoxResult.No Then        ' User chose No.
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1, but for m_ConnectionDB4, used for database number 4.
    ''' </summary>
    Private Sub GetConnectionDB4()

        Dim shoError As Short
        On Error GoTo Connection_Error

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        Exit Sub

Connection_Error:
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        If response = MsgBoxResult.No Then        ' User chose No.
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1, but for m_ConnectionDB5, the highest database number handled by
    ''' WriteData and WriteOnline.
    ''' </summary>
    Private Sub GetConnectionDB5()

        Dim shoError As Short
        On Error GoTo Connection_Error

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        Exit Sub

Connection_Error:
        ' As in the other handlers, this gives 10 silent attempts, then one prompt per failure
        ' after each Yes.
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strError As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strCaption As String = "Server Busy - Retry?"
        Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Dim response As MsgBoxResult = MsgBox(strError, style, strCaption)
        If response = MsgBoxResult.No Then        ' User chose No.
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

End Class
