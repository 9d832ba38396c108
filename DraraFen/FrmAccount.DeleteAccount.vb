' Permanently removes one account from the account form. It confirms first, then runs a fixed
' sequence of SQL statements, each built in the shared m_strSQL and run by ReadData, ReadDataW,
' WriteData or WriteDataH. The letter put in m_strWhichRead picks which shared result table the
' next read fills (E, W, A, D or 1 here), so nested loops read into different tables and never
' overwrite the rows they are walking. Reads and writes on account, creditor and debtor rows
' filter on the escaped OnlineID as well as their key. Change notices follow one pattern
' throughout: delete the untagged rows for a record, then insert one row per online user.
Partial Public Class FrmAccount
    Inherits Form
#Region "Delete Form"
    ''' <summary>
    ''' Deletes the open account in a fixed order. It removes attached files, deletes the account's
    ''' rows from every table listed in DranoRenA, and queues a deletion notice for each online user.
    ''' It then resolves the creditor and each debtor, flags rows in the other listed tables, and
    ''' closes the form.
    ''' </summary>
    Private Sub CmdDeleteAccount_Click(sender As Object, e As EventArgs) Handles cmdDeleteAccount.Click
        Dim mess As String = ""
        Dim style As MsgBoxStyle
        Dim title As String
        Dim response As MsgBoxResult
        ' Doubling single quotes lets the value sit inside a SQL string literal, so O'Hara becomes
        ' O''Hara. It is computed once here and reused by every statement below.
        Dim onlineId As String = Replace(p_strOnlineID(p_shoDataBase), "'", "''")
        mess = "Are you sure you want to Permanently Delete this Account?"
        ' vbDefaultButton2 makes No the default, so pressing Enter on the prompt cancels rather
        ' than deletes.
        style = vbYesNo + vbCritical + vbDefaultButton2
        title = "DELETE Account?"
        response = MsgBox(mess, style, title)
        ' Only an explicit No stops here; nothing has been changed in the database or on disk
        ' before this point.
        If response = vbNo Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' The bar's maximum is fixed at 15, but the number of steps depends on row counts, so
        ' every step below wraps the counter back to 0 once it passes the maximum. For example,
        ' the 16th step shows 0 and the 17th shows 1.
        m_shoMaxBar3 = 15
        m_shoStatusBar3 = 0
        ProgressBar3.Value = 0
        ProgressBar3.Maximum = m_shoMaxBar3
        LblPanelLabel.Text = "Deleting .... Please be patient ..."
        Panel8.BringToFront()
        Panel8.Visible = True
        ' DoEvents lets the panel and bar paint before the long synchronous run of queries, which
        ' otherwise blocks the UI thread until Me.Close.
        Application.DoEvents()
        m_shoStatusBar3 += 1
        If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
        ProgressBar3.Value = m_shoStatusBar3
        ' Attached documents already flagged NeedDelete are skipped, so a document handled before
        ' is not queued twice.
        m_strSQL = "SELECT OnlineDocName FROM AttachedDocuments"
        m_strSQL = m_strSQL + " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
        ' StackFrame(True) captures this statement's own source line in m_strErrorLine right
        ' before the call. GetFileLineNumber gives 0 when no debug symbols are present. The same
        ' pattern precedes every read and write below.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' "E" sends the result into m_recSelectE, which the loop below walks.
        m_strWhichRead = "E" : ReadData()
        If (m_recSelectE.Rows.Count > 0) Then
            For i As Int16 = 0 To CShort(m_recSelectE.Rows.Count - 1)
                Dim docname As String = Trim$(m_recSelectE.Rows(i).Item("OnlineDocName").ToString)
                ' Names that are blank after trimming are skipped, so Kill is never given the
                ' folder path alone.
                If (docname > "") Then
                    Try
                        ' Any failure to delete the file, for example when it is missing or
                        ' locked, is swallowed. The DocDelete row below is still written either
                        ' way.
                        Kill(p_strAttDocsPath(p_shoDataBase) & "\" & docname)
                    Catch ex As Exception
                    End Try
                    ' Each DocDelete row carries a DeleteDate three days after today. The date is
                    ' concatenated into the SQL through VB's implicit Date-to-String conversion,
                    ' so its text follows the current culture's short date format.
                    Dim varDate As Date = DateAdd(DateInterval.Day, 3, Today)
                    m_strSQL = "INSERT INTO DocDelete (DocName, DeleteDate"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL + "'" & Replace(p_strAttDocsPath(p_shoDataBase) & "\" & docname, "'", "''") & "'"
                    m_strSQL = m_strSQL + ", '" & varDate & "'"
                    m_strSQL = m_strSQL + ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteMain()
                End If
            Next
        End If
        ' ReadDataW works through m_ConnectionW, so that connection is reopened first if it is
        ' closed or broken.
        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then GetConnectionW()
        m_strSQL = "SELECT TableName FROM DranoRenA;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "W" : ReadDataW()
        ' The array is declared with upper bound Count, giving Count + 1 slots, and is filled from
        ' index 1. For example, 3 table names land in tableARC(1) to tableARC(3), and tableARC(0)
        ' stays unused.
        Dim tableARC(CShort(m_recSelectW.Rows.Count)) As String
        ' hiver keeps the count because m_recSelectW is overwritten later. With zero rows the
        ' delete loop below does not run at all.
        Dim hiver As Int16 = CShort(m_recSelectW.Rows.Count)
        If (m_recSelectW.Rows.Count > 0) Then
            For i As Int16 = 0 To CShort(m_recSelectW.Rows.Count - 1)
                tableARC(i + 1) = Trim$(m_recSelectW.Rows(i).Item("TableName").ToString)
            Next
        End If
        For i As Int16 = 1 To hiver
            m_shoStatusBar3 += 1
            If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
            ProgressBar3.Value = m_shoStatusBar3
            ' Table names come straight from DranoRenA and are inserted unquoted. Only the account
            ' number and OnlineID are escaped.
            m_strSQL = "DELETE FROM " & tableARC(i) & " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' The comparison ignores case because both sides go through UCase$. ReviewsRemarks is
            ' written through WriteDataH, and every other listed table goes through WriteData.
            If (UCase$(tableARC(i)) = UCase$("ReviewsRemarks")) Then WriteDataH() Else WriteData()
        Next
        ' Untagged notices for this account are cleared before new ones are inserted, so repeating
        ' a delete leaves one fresh untagged row per user. Rows that already carry a Tagged value
        ' are kept.
        m_strSQL = "DELETE FROM DranoRenDeleteA"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()
        ' One notice row is written per online user, indexed from 1. For example, p_shoOnlineUsers
        ' = 3 inserts three rows that differ only in WhoFor. When the count is 0, no notice is
        ' written.
        For j As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
            m_strSQL = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL + "'" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            m_strSQL = m_strSQL + ", '" & onlineId & "'"
            m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, j), "'", "''") & "'"
            m_strSQL = m_strSQL + ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteData()
        Next
        m_shoStatusBar3 += 1
        If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
        ProgressBar3.Value = m_shoStatusBar3
        ' Creditor handling runs only when a creditor ID is shown on the form.
        If (txtCreditorID1.Text > "") Then
            m_shoStatusBar3 += 1
            If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
            ProgressBar3.Value = m_shoStatusBar3
            ' This check runs after the table deletions above, so it sees Judgment as those
            ' deletions left it. Zero rows means no Judgment row with this CreditorID remains
            ' under this OnlineID.
            m_strSQL = "SELECT AccountNumber FROM Judgment"
            m_strSQL = m_strSQL + " WHERE CreditorID = '" & Replace(txtCreditorID1.Text, "'", "''") & "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "A" : ReadData()
            If (m_recSelectA.Rows.Count = 0) Then
                m_shoStatusBar3 += 1
                If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                ProgressBar3.Value = m_shoStatusBar3
                mess = "Creditor '" & txtC_CreditorsIDName1.Text & "' is not assigned to any other accounts. Do you want to permanently delete this creditor? If you select 'No' they will appear in your client leads!"
                style = vbYesNo + vbCritical + vbDefaultButton2
                title = "DELETE Creditor?"
                response = MsgBox(mess, style, title)
                If (response = vbYes) Then
                    ' Yes only flags the creditor with NeedDelete and does not delete the row.
                    m_strSQL = "UPDATE Creditors SET NeedDelete = True"
                    m_strSQL = m_strSQL + " WHERE IdNumber = '" & Replace(txtCreditorID1.Text, "'", "''") & "'"
                    m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                    m_shoStatusBar3 += 1
                    If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                    ProgressBar3.Value = m_shoStatusBar3
                Else
                    ' No keeps the creditor as an inactive lead and stamps RecordStamp with the
                    ' current UTC time. That time is concatenated as text in the current culture's
                    ' format.
                    m_strSQL = "UPDATE Creditors SET IsLead = True, Active_Creditor = False"
                    m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    m_strSQL = m_strSQL + " WHERE IdNumber = '" & Replace(txtCreditorID1.Text, "'", "''") & "'"
                    m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                    m_shoStatusBar3 += 1
                    If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                    ProgressBar3.Value = m_shoStatusBar3
                End If
                ' Whichever answer was given, a Creditors notice for this ID is rewritten for
                ' every online user.
                Dim whichTable As String = "Creditors"
                Dim recordId As String = txtCreditorID1.Text
                m_strSQL = "DELETE FROM DranoRenRI"
                m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
                m_strSQL = m_strSQL & " AND WhichTable = '" & whichTable & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                WriteData()
                For j As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL + "'" & Replace(recordId, "'", "''") & "'"
                    m_strSQL = m_strSQL + ", '" & onlineId & "'"
                    m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, j), "'", "''") & "'"
                    m_strSQL = m_strSQL + ", '" & whichTable & "'"
                    m_strSQL = m_strSQL + ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                Next
            Else
                ' When the creditor is still used elsewhere, only this message is shown; nothing
                ' about the creditor is written.
                MsgBox("Creditor: '" & txtC_CreditorsIDName1.Text & "' is assigned to other account(s) and can not be deleted!", vbCritical)
            End If
        End If

        'Check Debtor
        If (lstDebtorList.Items.Count > 0) Then
            For i As Int16 = 0 To CShort(lstDebtorList.Items.Count - 1)
                m_shoStatusBar3 += 1
                If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                ProgressBar3.Value = m_shoStatusBar3
                ' List items hold a display name followed by '#' and the ID.
                Dim varIdNumber As String = lstDebtorList.Items(i)
                ' Each pass drops everything up to and including the first '#', so only the text
                ' after the last '#' survives. For example, "Name #A17" becomes "A17" after one
                ' pass.
                Do
                    varIdNumber = Microsoft.VisualBasic.Right(varIdNumber, Len(varIdNumber) - InStr(varIdNumber, "#"))
                Loop Until InStr(varIdNumber, "#") = 0
                ' The name is the item minus the ID and its '#'. For "Name #A17" that is
                ' Left(item, 9 - 3 - 1 = 5), giving "Name ", which is then trimmed to "Name".
                Dim varName As String = Microsoft.VisualBasic.Left(lstDebtorList.Items(i), Len(lstDebtorList.Items(i)) - Len(varIdNumber) - 1)
                varName = Trim$(varName)
                ' DebtorIndex rows already flagged NeedDelete are ignored. Zero remaining rows for
                ' this ID is what triggers the delete prompt.
                m_strSQL = "SELECT IdNumber FROM DebtorIndex"
                m_strSQL = m_strSQL + " WHERE IdNumber = '" & Replace(varIdNumber, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' "D" fills m_recSelectD, which is separate from m_recSelectA used for the
                ' creditor check.
                m_strWhichRead = "D" : ReadData()
                If (m_recSelectD.Rows.Count = 0) Then
                    m_shoStatusBar3 += 1
                    If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                    ProgressBar3.Value = m_shoStatusBar3
                    mess = "Debtor '" & varName & "' is not assigned to any other accounts. Do you want to permanently delete this debtor? If you select 'No' they will appear as an inactive debtor!"
                    style = vbYesNo + vbCritical + vbDefaultButton2
                    title = "DELETE Account?"
                    response = MsgBox(mess, style, title)
                    ' Yes flags the debtor in Debtors, DebtorsOther and Score with NeedDelete; no
                    ' row is removed.
                    If (response = vbYes) Then
                        m_strSQL = "UPDATE Debtors SET NeedDelete = True WHERE IdNumber = '" & Replace(varIdNumber, "'", "''") & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        m_shoStatusBar3 += 1
                        If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                        ProgressBar3.Value = m_shoStatusBar3
                        m_strSQL = "UPDATE DebtorsOther SET NeedDelete = True WHERE IdNumber = '" & Replace(varIdNumber, "'", "''") & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        m_shoStatusBar3 += 1
                        If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                        ProgressBar3.Value = m_shoStatusBar3
                        m_strSQL = "UPDATE Score SET NeedDelete = True WHERE IDNumber = '" & Replace(varIdNumber, "'", "''") & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        ' The three passes map j = 1 to DebtorsOther, j = 2 to Score and j = 3 to
                        ' the default Debtors. Each table gets its own notice set; with 2 online
                        ' users that is 3 deletes and 6 inserts.
                        For j As Int16 = 1 To 3
                            Dim whichTable As String = "Debtors"
                            If (j = 1) Then whichTable = "DebtorsOther"
                            If (j = 2) Then whichTable = "Score"
                            Dim recordId As String = varIdNumber
                            m_strSQL = "DELETE FROM DranoRenRI"
                            m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                            m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
                            m_strSQL = m_strSQL & " AND WhichTable = '" & whichTable & "'"
                            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            WriteData()
                            For k As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
                                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                m_strSQL = m_strSQL & ") VALUES ("
                                m_strSQL = m_strSQL + "'" & Replace(recordId, "'", "''") & "'"
                                m_strSQL = m_strSQL + ", '" & onlineId & "'"
                                m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, k), "'", "''") & "'"
                                m_strSQL = m_strSQL + ", '" & whichTable & "'"
                                m_strSQL = m_strSQL + ");"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                WriteData()
                            Next

                        Next
                    Else
                        ' No only marks the Debtors row inactive with a fresh UTC RecordStamp.
                        ' DebtorsOther and Score are left as they are, so notices go out for
                        ' Debtors alone.
                        m_strSQL = "UPDATE Debtors SET Active_Debtor = False"
                        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        m_strSQL = m_strSQL + " WHERE IdNumber = '" & Replace(varIdNumber, "'", "''") & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        Dim whichTable As String = "Debtors"
                        Dim recordId As String = varIdNumber
                        m_strSQL = "DELETE FROM DranoRenRI"
                        m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & whichTable & "'"
                        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        For j As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
                            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            m_strSQL = m_strSQL & ") VALUES ("
                            m_strSQL = m_strSQL + "'" & Replace(recordId, "'", "''") & "'"
                            m_strSQL = m_strSQL + ", '" & onlineId & "'"
                            m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, j), "'", "''") & "'"
                            m_strSQL = m_strSQL + ", '" & whichTable & "'"
                            m_strSQL = m_strSQL + ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            WriteData()
                        Next
                    End If
                Else
                    ' A debtor still used elsewhere is only reported; nothing is written for it.
                    MsgBox("Debtor: '" & varName & "' is assigned to other account(s) and can not be deleted!", vbCritical)
                End If
            Next
        End If

        ' k0 selects the index table for each pass: "" gives DranoRenRI, "2" gives DranoRenRI2 and "H"
        ' gives DranoRenRIH. Notices for each pass go into the table with the same suffix.
        For k As Int16 = 1 To 3
            ' CStr(2) gives "2", so the middle pass uses DranoRenRI2. Passes 1 and 3 override the
            ' value.
            Dim k0 As String = Trim$(CStr(k))
            If (k = 1) Then k0 = ""
            If (k = 3) Then k0 = "H"
            ' The connection is checked again because many reads and writes have run on it since
            ' the last check.
            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then GetConnectionW()
            ' Only index rows with HasAccountNumber = True are used, and each row supplies a
            ' TableName to scan for this account. Reading into "W" overwrites the DranoRenA rows,
            ' which were already copied into tableARC.
            m_strSQL = "SELECT DranoRenRI" & k0 & ".* FROM DranoRenRI" & k0 & " WHERE HasAccountNumber = True;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" : ReadDataW()
            If (m_recSelectW.Rows.Count > 0) Then
                For i As Int16 = 0 To CShort(m_recSelectW.Rows.Count - 1)
                    m_shoStatusBar3 += 1
                    If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                    ProgressBar3.Value = m_shoStatusBar3
                    Dim whichTable As String = Trim$(m_recSelectW.Rows(i).Item("TableName").ToString)
                    m_strSQL = "SELECT RecordID FROM " & whichTable
                    m_strSQL = m_strSQL + " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
                    m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    ' Rows go into m_recSelect1 so that m_recSelectW, which the outer loop is
                    ' still walking, stays intact.
                    m_strWhichRead = "1" : ReadData()
                    If (m_recSelect1.Rows.Count > 0) Then
                        For k2 As Int16 = 0 To CShort(m_recSelect1.Rows.Count - 1)
                            m_shoStatusBar3 += 1
                            If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                            ProgressBar3.Value = m_shoStatusBar3
                            Dim recordId As String = Trim$(m_recSelect1.Rows(k2).Item("RecordID").ToString)
                            ' These rows are flagged NeedDelete with a UTC RecordStamp instead of
                            ' being deleted, unlike the DranoRenA tables above.
                            m_strSQL = "UPDATE " & whichTable & " SET NeedDelete = True"
                            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            m_strSQL = m_strSQL + " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                            m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            WriteData()
                            ' The notice goes to the DranoRenRI variant chosen by k0, not always the
                            ' plain table.
                            m_strSQL = "DELETE FROM DranoRenRI" & k0
                            m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                            m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
                            m_strSQL = m_strSQL & " AND WhichTable = '" & whichTable & "'"
                            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            WriteData()
                            ' One notice per online user goes into the same DranoRenRI variant
                            ' that was just cleared.
                            For j As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
                                m_strSQL = "INSERT INTO DranoRenRI" & k0 & " (RecordID, OnlineID, WhoFor, WhichTable"
                                m_strSQL = m_strSQL & ") VALUES ("
                                m_strSQL = m_strSQL + "'" & Replace(recordId, "'", "''") & "'"
                                m_strSQL = m_strSQL + ", '" & onlineId & "'"
                                m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, j), "'", "''") & "'"
                                m_strSQL = m_strSQL + ", '" & whichTable & "'"
                                m_strSQL = m_strSQL + ");"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                WriteData()
                            Next
                        Next
                    End If
                Next
            End If
        Next

        ' The connection is reopened if needed before the IDNumber pass reads through ReadDataW.
        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then GetConnectionW()
        ' This pass covers tables keyed by IDNumber rather than RecordID. Their notices always go
        ' to the plain DranoRenRI.
        m_strSQL = "SELECT DranoRenIDNumber.* FROM DranoRenIDNumber WHERE HasAccountNumber = True;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' This read again replaces m_recSelectW; the k loop above has finished with it.
        m_strWhichRead = "W" : ReadDataW()
        If (m_recSelectW.Rows.Count > 0) Then
            For i As Int16 = 0 To CShort(m_recSelectW.Rows.Count - 1)
                m_shoStatusBar3 += 1
                If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                ProgressBar3.Value = m_shoStatusBar3
                Dim whichTable As String = Trim$(m_recSelectW.Rows(i).Item("TableName").ToString)
                m_strSQL = "SELECT IDNumber FROM " & whichTable
                m_strSQL = m_strSQL + " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
                m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1" : ReadData()
                If (m_recSelect1.Rows.Count > 0) Then
                    For k2 As Int16 = 0 To CShort(m_recSelect1.Rows.Count - 1)
                        m_shoStatusBar3 += 1
                        If (m_shoStatusBar3 > m_shoMaxBar3) Then m_shoStatusBar3 = 0
                        ProgressBar3.Value = m_shoStatusBar3
                        ' The IDNumber value is used as RecordID in the notices below, next to the
                        ' source table's name.
                        Dim recordId As String = Trim$(m_recSelect1.Rows(k2).Item("IDNumber").ToString)
                        ' The flag and stamp are written by IDNumber, so every row with that
                        ' IDNumber under this OnlineID is flagged, not just the ones read for this
                        ' account.
                        m_strSQL = "UPDATE " & whichTable & " SET NeedDelete = True"
                        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        m_strSQL = m_strSQL + " WHERE IDNumber = '" & Replace(recordId, "'", "''") & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & onlineId & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        m_strSQL = "DELETE FROM DranoRenRI"
                        m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(recordId, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & onlineId & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & whichTable & "'"
                        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                        For j As Int16 = 1 To p_shoOnlineUsers(p_shoDataBase)
                            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            m_strSQL = m_strSQL & ") VALUES ("
                            m_strSQL = m_strSQL + "'" & Replace(recordId, "'", "''") & "'"
                            m_strSQL = m_strSQL + ", '" & onlineId & "'"
                            m_strSQL = m_strSQL + ", '" & Replace(p_strOnlineUsers(p_shoDataBase, j), "'", "''") & "'"
                            m_strSQL = m_strSQL + ", '" & whichTable & "'"
                            m_strSQL = m_strSQL + ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            WriteData()
                        Next
                    Next
                End If
            Next
        End If

        ' The flag is set before Me.Close because Close raises the form's closing events
        ' synchronously, and any handler reading m_shoSkipClose sees it already set to 1.
        m_shoSkipClose = 1

        ' The form closes only after every step above has run; no step here can stop the sequence
        ' once the first prompt is answered Yes.
        Me.Close()
    End Sub

#End Region

End Class
