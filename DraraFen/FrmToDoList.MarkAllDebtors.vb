' Copies one online account's records into four local tables, keeping most of the form's controls
' locked while it runs. The mark-all handler first empties Creditors, DebtorIndex, Judgment and
' Debtors through the M write path. It then flags the account's Debtors rows as marked. For each
' table it takes the column names and types from two RP lists on the W connection, reads that
' account's rows through ReadData, and writes each record back with its own SQL statement.
' Double-clicking a database entry sets p_shoDataBase, which picks the OnlineID that every account
' filter here uses. The run checks the shared m_shoCancelMark flag once per step and restores the
' controls on both exits.
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the lists only while m_shoChange is 1; with any other value the text can change
    ''' without a reload.
    ''' </summary>
    Private Sub TxtPopChange_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPopChange.TextChanged
        If m_shoChange = 1 Then
            Call PopulateLists()
        End If
    End Sub
    Private Sub LstDB_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstDB.DoubleClick
        ' A SelectedIndex of -1 means no item is picked, so a double-click then does nothing.
        If eventSender.SelectedIndex > -1 Then
            ' Only the last character of the item text is read, so an entry ending in 3 picks
            ' index 3. This allows only 0 to 9, and through Val a non-digit ending gives 0. The
            ' index chooses the p_strOnlineID entry used by the mark-all run.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(eventSender.Text, 1))
            Panel1.Visible = False
            ' Lets the form repaint with the panel hidden before DoOnShow runs.
            Application.DoEvents()
            Call DoOnShow()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the four local tables in four steps. Each source value is looked up by a name from
    ''' the RP lists, so every listed name must be a column of the matching source table.
    ''' </summary>
    Private Sub CmdMarkAllDebtors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMarkAllDebtors.Click

        Dim shoField As Short
        Dim shoRecordCount As Short
        Dim lngStep As Long
        Dim lngLoop As Long
        Dim lngLoop1 As Long
        Dim strUpdate As String
        Dim lngLoop2 As Long
        Dim strText As String
        Dim strLook As String
        Dim strOut As String
        Dim strChar As String
        Dim lngCount As Long
        Dim Table(4) As String
        ' Index 0 of these three arrays is unused; the two RP lists of a step together fill 1 to
        ' shoRecordCount, so they can hold at most 255 names between them.
        Dim FieldName(255) As String
        Dim FieldType(255) As String
        Dim FieldData(255) As String
        Dim strBalanceAccountNumber As String = ""
        ' The Refresh button is lit only while an account status pick awaits it; its state is
        ' kept here and given back on both exits.
        Dim blnReviewReset As Boolean = cmdReviewReset.Enabled

        ' Cleared here so that a cancel left over from an earlier run does not stop this run at
        ' its first step.
        m_shoCancelMark = 0
        Cursor.Current = Cursors.WaitCursor
        lblWIPHeader.Visible = False
        Label12.Visible = True
        cmdPrintRegularPaper.Enabled = False
        cmdPrintPerforatedPaper.Enabled = False
        cmdPrintOtherPaper.Enabled = False
        cmdPrintE.Enabled = False
        cmdPrintL.Enabled = False
        cmdExit.Enabled = False
        lstWhoAssigned.Enabled = False
        cmdReset.Enabled = False
        cmdReset1.Enabled = False
        cmdReset2.Enabled = False
        cmdMarkAllDebtors.Enabled = False
        cmdGetReview.Enabled = False
        cmdGarnishments.Enabled = False
        cmdPossGarnishments.Enabled = False
        cmdLatePayments.Enabled = False
        cmdAllPayments.Enabled = False
        chkAllPayments.Enabled = False
        chkSeeSolicitations.Enabled = False
        chkSeeJudgments.Enabled = False
        chkSeeCollections.Enabled = False
        chkSkip1.Enabled = False
        chkSkip2.Enabled = False
        chkSkip3.Enabled = False
        chkSkip4.Enabled = False
        chkSkip5.Enabled = False
        chkSkip6.Enabled = False
        chkSkip7.Enabled = False
        chkSkip8.Enabled = False
        chkSkip9.Enabled = False
        chkSkip10.Enabled = False
        chkSkip11.Enabled = False
        cmdGetData.Enabled = False
        cmdVerifyAddresses.Enabled = False
        cmdExpiringSOL.Enabled = False
        cmdExpiringAgreements.Enabled = False
        cmdContractsOut.Enabled = False
        cmdWIP.Enabled = False
        cmdReviewReset.Enabled = False
        cmdShowPayments.Enabled = False
        cmdShowPrintHistory.Enabled = False
        cmdAccountBalance.Enabled = False

        ' Stays visible until one of the two exits below hides it again.
        cmdMarkCancel.Visible = True
        'enable cancel button

        Table(1) = "Creditors"
        ' Index 0 is unused. Table(n) is both the local table for step n and the stem of its two
        ' RP lists, so step 1 reads RPCreditors and RPCreditors1.
        Table(2) = "DebtorIndex"
        Table(3) = "Judgment"
        Table(4) = "Debtors"

        'delete from your tables
        For lngLoop = 1 To 4
            'delete from MSAccess
            strUpdate = "DELETE " & Table(lngLoop) & ".* FROM " & Table(lngLoop) & ";"
            ' The DELETE has no OnlineID filter, so every row of the four tables is removed,
            ' whatever account it came from. It runs before the first cancel check, so a cancel
            ' leaves the tables empty or partly filled.
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then Call GetConnectionM()
            ' Records the line number of this very statement just before each call, so a failure
            ' inside the call can be tied to it; without debug symbols GetFileLineNumber gives 0.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strUpdate
            Call WriteDataM()
        Next lngLoop

        'set debtor marked to true
        strUpdate = "UPDATE Debtors SET Marked = True"
        ' Goes through WriteData rather than WriteDataM; step 4 later reads Debtors through
        ' ReadData with the same OnlineID filter.
        strUpdate = strUpdate & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strUpdate
        Call WriteData()

        'executes recovery sp's first then residential sp's
        'for each table in the loop, open recovery version table for fieldname and fieldtype
        '  then open my table for fieldname
        '  use the recovery fieldnames + fieldnames in my table to create fielddatas array
        '  then insert fielddatas array into your tables
        'creditors (all rows)
        lngStep = 1
        ' The steps run in table order. The cancel flag is tested only at the start of a step, so
        ' a cancel during a step takes effect when that step ends.
        Do While lngStep <= 4
            ' Trim turns the number into text, giving for example "Step 2 of 4".
            Label12.Text = "Step " & Trim(lngStep) & " of 4"
            ' Lets pending clicks and repaints run, so a cancel can be seen before the next step
            ' starts.
            Application.DoEvents()
            '      steps:
            '      1 creditors
            '      2 debtor index
            '      3 judgment
            '      4 debtors
            If m_shoCancelMark = 1 Then
                ' Rows written by finished steps stay in the local tables; this exit only restores
                ' the controls.
                Label12.Visible = False
                lblWIPHeader.Visible = True
                'enable buttons
                cmdGarnishments.Enabled = True
                cmdPossGarnishments.Enabled = True
                cmdGetData.Enabled = True
                cmdVerifyAddresses.Enabled = True
                cmdExpiringAgreements.Enabled = True
                ' chkVerifyLeave, chkSeeIndy and chkAdmin are enabled on both exits, though this
                ' method never disables them.
                chkVerifyLeave.Enabled = True
                cmdContractsOut.Enabled = True
                lstWhoAssigned.Enabled = True
                cmdReset.Enabled = True
                cmdReset1.Enabled = True
                cmdReset2.Enabled = True
                chkSeeIndy.Enabled = True
                chkAdmin.Enabled = True
                ' The print buttons come back only when the label does not read "0".
                If Trim(lblNeedToPrint.Text) <> "0" Then
                    cmdPrintRegularPaper.Enabled = True
                    cmdPrintPerforatedPaper.Enabled = True
                    cmdPrintOtherPaper.Enabled = True
                    cmdPrintE.Enabled = True
                    cmdPrintL.Enabled = True
                End If
                cmdExit.Enabled = True
                lstWhoAssigned.Enabled = True
                cmdReset.Enabled = True
                cmdReset1.Enabled = True
                cmdReset2.Enabled = True
                cmdMarkAllDebtors.Enabled = True
                cmdGetReview.Enabled = True
                cmdLatePayments.Enabled = True
                cmdAllPayments.Enabled = True
                chkAllPayments.Enabled = True
                chkSeeSolicitations.Enabled = True
                chkSeeJudgments.Enabled = True
                chkSeeCollections.Enabled = True
                chkSkip1.Enabled = True
                chkSkip2.Enabled = True
                chkSkip3.Enabled = True
                chkSkip4.Enabled = True
                chkSkip5.Enabled = True
                chkSkip6.Enabled = True
                chkSkip7.Enabled = True
                chkSkip8.Enabled = True
                chkSkip9.Enabled = True
                chkSkip10.Enabled = True
                chkSkip11.Enabled = True
                cmdExpiringSOL.Enabled = True
                cmdWIP.Enabled = True
                ' Gives back the state saved on entry instead of enabling the button outright.
                cmdReviewReset.Enabled = blnReviewReset
                cmdShowPayments.Enabled = True
                cmdShowPrintHistory.Enabled = True
                cmdAccountBalance.Enabled = True
                cmdMarkCancel.Visible = False
                'disable cancel button
                Cursor.Current = Cursors.Default
                Exit Sub
            End If
            ' Pass 1 reads the RP list and pass 2 reads the RP...1 list. Only pass 2 copies
            ' records, so each record is built from both lists' fields.
            For lngLoop = 1 To 2
                'get fields from MSSQL, psuedo name
                If lngLoop = 1 Then
                    strUpdate = "SELECT RP" & Table(lngStep) & ".* FROM RP" & Table(lngStep) & ";"
                Else
                    strUpdate = "SELECT RP" & Table(lngStep) & "1.* FROM RP" & Table(lngStep) & "1;"
                End If
                ' The W connection is reopened only when it is closed or broken.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then Call GetConnectionW()
                m_strSQL = strUpdate
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' The result is then taken from m_recSelectW; "R" and "X" below pair with
                ' m_recSelectR and m_recSelectX in the same way.
                m_strWhichRead = "W"
                Call ReadDataW()
                'the second list's fields follow the first list's, so a record is written whole
                If lngLoop = 1 Then shoRecordCount = 0
                If m_recSelectW.Rows.Count > 0 Then
                    For lngLoop2 = 0 To m_recSelectW.Rows.Count - 1
                        ' Offsets by the names already held. With 30 names from RPCreditors, the
                        ' first row of RPCreditors1 goes to index 31. Names left past
                        ' shoRecordCount by an earlier step are ignored, because every later loop
                        ' stops at shoRecordCount.
                        FieldName(shoRecordCount + lngLoop2 + 1) = Trim(m_recSelectW.Rows(lngLoop2).Item("FieldName").ToString)
                        FieldType(shoRecordCount + lngLoop2 + 1) = Trim(m_recSelectW.Rows(lngLoop2).Item("FieldType").ToString)
                    Next lngLoop2
                End If
                ' For example, 30 rows and then 12 rows leave shoRecordCount at 42.
                shoRecordCount = shoRecordCount + m_recSelectW.Rows.Count
                'the records are read and written once, after both lists
                If lngLoop = 1 Then Continue For

                'get data from my table in MSAccess
                strUpdate = "SELECT " & Table(lngStep) & ".* FROM " & Table(lngStep)
                ' Reads only the chosen account's rows, even though the local tables were emptied
                ' of every account.
                strUpdate = strUpdate & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strUpdate
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "R"
                Call ReadData()
                If m_recSelectR.Rows.Count > 0 Then
                    For lngLoop1 = 0 To (m_recSelectR.Rows.Count - 1)
                        ' Shows, for example, "Step 1 of 4      Record  5  of  120".
                        Label12.Text = "Step " & Trim(lngStep) & " of 4      Record  " & Trim(lngLoop1 + 1) & "  of  " & Trim(m_recSelectR.Rows.Count)
                        ' Set again for each record, since the messages that DoEvents handles can
                        ' reset the cursor.
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                        If lngStep = 3 Then
                            ' This key gets its quotes doubled here because the Judgment lookup,
                            ' stub insert and WHERE clauses use it directly; the field values are
                            ' doubled in the loop below.
                            strBalanceAccountNumber = Replace(Trim(m_recSelectR.Rows(lngLoop1).Item("AccountNumber").ToString), "'", "''")
                        End If
                        'get the fielddata from MSAccess
                        For lngLoop2 = 1 To shoRecordCount
                            ' Values are found by column name, so the source table's column order
                            ' does not matter, but a listed name that the table lacks throws.
                            FieldData(lngLoop2) = Trim(m_recSelectR.Rows(lngLoop1).Item(FieldName(lngLoop2)).ToString)
                            ' OnlineID and WhoOpened are blanked in any letter case before the
                            ' type rules below. As a result a bit column becomes False, a money or
                            ' numeric one 0, a datetime one NULL and any other type empty text.
                            If UCase(FieldName(lngLoop2)) = "ONLINEID" Then FieldData(lngLoop2) = ""
                            If UCase(FieldName(lngLoop2)) = "WHOOPENED" Then FieldData(lngLoop2) = ""
                            If FieldType(lngLoop2) = "bit" Then
                                ' Anything but TRUE in any case becomes False, so an empty value
                                ' or "1" is written as False; a "True" value keeps its own casing.
                                If UCase(FieldData(lngLoop2)) <> "TRUE" Then FieldData(lngLoop2) = "False"
                            End If
                            If FieldType(lngLoop2) = "money" Or FieldType(lngLoop2) = "numeric" Then
                                ' An empty amount becomes 0, so the unquoted value in the SQL is
                                ' never blank.
                                If FieldData(lngLoop2) = "" Then FieldData(lngLoop2) = "0"
                            End If
                        Next lngLoop2

                        'fix apostrophes
                        For lngLoop2 = 1 To shoRecordCount
                            ' Only values that are written quoted are doubled; datetime is skipped
                            ' because it is rebuilt through CDate.
                            If FieldType(lngLoop2) <> "numeric" And FieldType(lngLoop2) <> "bit" And FieldType(lngLoop2) <> "money" And FieldType(lngLoop2) <> "datetime" Then
                                strText = FieldData(lngLoop2)
                                strLook = "'"
                                If InStr(strText, strLook) > 0 Then
                                    strOut = ""
                                    For lngCount = 1 To Len(strText)
                                        strChar = Mid(strText, lngCount, 1)
                                        ' Each apostrophe is written twice: O'Brien becomes
                                        ' O''Brien, which SQL reads back as one apostrophe.
                                        If strChar = "'" Then strOut = strOut & "'"
                                        strOut = strOut & strChar
                                    Next lngCount
                                    FieldData(lngLoop2) = strOut
                                End If
                            End If
                        Next lngLoop2

                        'insert or update the record
                        If lngStep = 3 Then 'judgment
                            'check if it is there, insert or update
                            strUpdate = "SELECT AccountNumber FROM " & Table(lngStep)
                            strUpdate = strUpdate & " WHERE AccountNumber = '" & strBalanceAccountNumber & "'"
                            strUpdate = strUpdate & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then Call GetConnectionM()
                            m_strSQL = strUpdate
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strWhichRead = "X"
                            Call ReadDataM()
                            If m_recSelectX.Rows.Count = 0 Then
                                strUpdate = "INSERT INTO " & Table(lngStep) & " ("
                                strUpdate = strUpdate & "AccountNumber, OnlineID"
                                strUpdate = strUpdate & ") VALUES ("
                                strUpdate = strUpdate & "'" & strBalanceAccountNumber & "'"
                                ' The stub carries the real OnlineID, so the UPDATE's WHERE clause
                                ' below finds it.
                                strUpdate = strUpdate & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strUpdate = strUpdate & ");"
                                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then Call GetConnectionM()
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strUpdate
                                Call WriteDataM()
                            End If
                            strUpdate = "UPDATE " & Table(lngStep) & " SET "
                            shoField = 0
                            ' The first field gets no leading comma and later ones start with ",
                            ' ". numeric, bit and money values are written unquoted; datetime is
                            ' written as NULL when empty, or else as a quoted CDate result; every
                            ' other type is written as quoted text.
                            If FieldType(1) = "numeric" Or FieldType(1) = "bit" Or FieldType(1) = "money" Then
                                strUpdate = strUpdate & FieldName(1) & " = " & FieldData(1)
                                shoField = 1
                            End If
                            If FieldType(1) = "datetime" Then
                                If FieldData(1) = "" Then
                                    strUpdate = strUpdate & FieldName(1) & " = NULL"
                                Else
                                    ' CDate parses the text, and the concatenation turns the date
                                    ' back into text under the current culture settings.
                                    strUpdate = strUpdate & FieldName(1) & " = '" & CDate(FieldData(1)) & "'"
                                End If
                                shoField = 1
                            End If
                            If shoField = 0 Then strUpdate = strUpdate & FieldName(1) & " = '" & FieldData(1) & "'"
                            For lngLoop2 = 2 To shoRecordCount
                                shoField = 0
                                If FieldType(lngLoop2) = "numeric" Or FieldType(lngLoop2) = "bit" Or FieldType(lngLoop2) = "money" Then
                                    strUpdate = strUpdate & ", " & FieldName(lngLoop2) & " = " & FieldData(lngLoop2)
                                    shoField = 1
                                End If
                                If FieldType(lngLoop2) = "datetime" Then
                                    If FieldData(lngLoop2) = "" Then
                                        strUpdate = strUpdate & ", " & FieldName(lngLoop2) & " = NULL"
                                    Else
                                        strUpdate = strUpdate & ", " & FieldName(lngLoop2) & " = '" & CDate(FieldData(lngLoop2)) & "'"
                                    End If
                                    shoField = 1
                                End If
                                If shoField = 0 Then strUpdate = strUpdate & ", " & FieldName(lngLoop2) & " = '" & FieldData(lngLoop2) & "'"
                            Next lngLoop2
                            ' The WHERE clause uses the real OnlineID, not the blanked field
                            ' value.
                            strUpdate = strUpdate & " WHERE AccountNumber = '" & strBalanceAccountNumber & "'"
                            strUpdate = strUpdate & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then Call GetConnectionM()
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strUpdate
                            Call WriteDataM()
                        End If
                        If lngStep <> 3 Then 'insert if not judgment
                            'insert the data into your MSAccess table
                            strUpdate = "INSERT INTO " & Table(lngStep) & " ("
                            strUpdate = strUpdate & FieldName(1)
                            ' Column names are listed in the same order as the values below, so
                            ' position i in each list refers to the same field.
                            For lngLoop2 = 2 To shoRecordCount
                                strUpdate = strUpdate & ", " & FieldName(lngLoop2)
                            Next lngLoop2
                            strUpdate = strUpdate & ") VALUES ("
                            shoField = 0
                            If FieldType(1) = "numeric" Or FieldType(1) = "bit" Or FieldType(1) = "money" Then
                                strUpdate = strUpdate & FieldData(1)
                                shoField = 1
                            End If
                            If FieldType(1) = "datetime" Then
                                If FieldData(1) = "" Then
                                    strUpdate = strUpdate & "NULL"
                                Else
                                    strUpdate = strUpdate & "'" & CDate(FieldData(1)) & "'"
                                End If
                                shoField = 1
                            End If
                            If shoField = 0 Then strUpdate = strUpdate & "'" & FieldData(1) & "'"
                            For lngLoop2 = 2 To shoRecordCount
                                shoField = 0
                                If FieldType(lngLoop2) = "numeric" Or FieldType(lngLoop2) = "bit" Or FieldType(lngLoop2) = "money" Then
                                    strUpdate = strUpdate & ", " & FieldData(lngLoop2)
                                    shoField = 1
                                End If
                                If FieldType(lngLoop2) = "datetime" Then
                                    If FieldData(lngLoop2) = "" Then
                                        strUpdate = strUpdate & ", NULL"
                                    Else
                                        strUpdate = strUpdate & ", '" & CDate(FieldData(lngLoop2)) & "'"
                                    End If
                                    shoField = 1
                                End If
                                If shoField = 0 Then strUpdate = strUpdate & ", '" & FieldData(lngLoop2) & "'"
                            Next lngLoop2
                            strUpdate = strUpdate & ");"
                            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then Call GetConnectionM()
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strUpdate
                            ' Each source row adds one row, with no lookup first; the tables were
                            ' emptied at the start.
                            Call WriteDataM()
                        End If
                    Next lngLoop1
                End If
            Next lngLoop
            ' On the next step, pass 1 resets shoRecordCount, so the field lists are rebuilt for
            ' the new table.
            lngStep = lngStep + 1
        Loop

        ' The normal exit restores the same controls as the cancel exit.
        Label12.Visible = False
        lblWIPHeader.Visible = True
        'enable buttons
        cmdGarnishments.Enabled = True
        cmdPossGarnishments.Enabled = True
        cmdGetData.Enabled = True
        cmdVerifyAddresses.Enabled = True
        cmdExpiringAgreements.Enabled = True
        chkVerifyLeave.Enabled = True
        cmdContractsOut.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        chkSeeIndy.Enabled = True
        chkAdmin.Enabled = True
        If Trim(lblNeedToPrint.Text) <> "0" Then
            cmdPrintRegularPaper.Enabled = True
            cmdPrintPerforatedPaper.Enabled = True
            cmdPrintOtherPaper.Enabled = True
            cmdPrintE.Enabled = True
            cmdPrintL.Enabled = True
        End If
        cmdExit.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        cmdMarkAllDebtors.Enabled = True
        cmdGetReview.Enabled = True
        cmdLatePayments.Enabled = True
        cmdAllPayments.Enabled = True
        chkAllPayments.Enabled = True
        chkSeeSolicitations.Enabled = True
        chkSeeJudgments.Enabled = True
        chkSeeCollections.Enabled = True
        chkSkip1.Enabled = True
        chkSkip2.Enabled = True
        chkSkip3.Enabled = True
        chkSkip4.Enabled = True
        chkSkip5.Enabled = True
        chkSkip6.Enabled = True
        chkSkip7.Enabled = True
        chkSkip8.Enabled = True
        chkSkip9.Enabled = True
        chkSkip10.Enabled = True
        chkSkip11.Enabled = True
        cmdExpiringSOL.Enabled = True
        cmdWIP.Enabled = True
        ' Gives back the Refresh button's state saved on entry.
        cmdReviewReset.Enabled = blnReviewReset
        cmdShowPayments.Enabled = True
        cmdShowPrintHistory.Enabled = True
        cmdAccountBalance.Enabled = True
        cmdMarkCancel.Visible = False
        ' Clears the wait cursor that was set for each record.
        Cursor.Current = Cursors.Default

    End Sub

End Class
