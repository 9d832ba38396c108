' Handles the account form's buttons for removing a debtor, resetting letter dates, saving and
' opening payments, along with the debtor-list and letter-list clicks and the helpers that clear,
' enable and disable the garnishment fields. Removing a debtor uses the form's shared
' ReadData/WriteData pair. Each statement is placed in m_strSQL with m_strErrorLine set to the
' current source line, and each read picks its result table through m_strWhichRead. The removal
' deletes no rows from the debtor tables. It flags them NeedDelete with a UTC stamp and gives the
' DranoRenRI table one fresh row per online user for every affected record. Debtor details appear
' in two tab slots whose state lives in the m_shoDebtor1 and m_shoDebtor2 flags and in
' m_shoLastPop.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the selected debtor from this account only. The debtor's own Debtors row is kept and
    ''' only has IsOrphan recalculated. The list item is split at its last '#'. The text after it is
    ''' the ID number, which is kept untrimmed and compared exactly with txtIdNumber1 and
    ''' txtIdNumber2. The text before it, trimmed, is the name.
    ''' </summary>
    Private Sub CmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click

        Dim strSQL As String
        Dim intRecord As Short
        Dim intUser As Short
        Dim strWhereTable As String
        Dim strWhichRecord As String
        Dim strDebtorID As String

        ' Permission is looked up per database. A zero in p_shoAccRemoveJD for the current
        ' p_shoDataBase stops here with nothing changed.
        If p_shoAccRemoveJD(p_shoDataBase) = 0 Then
            MsgBox("You do not permission to remove debtors!", vbInformation)
        Else
            If lstDebtorList.SelectedIndex > -1 Then
                Dim strPlaceHolder As String = lstDebtorList.Text
                Do
                    ' Each pass drops everything up to and including the first remaining '#', so
                    ' the loop ends with the text after the last '#'. Example: "A#B#7" becomes
                    ' "B#7" and then "7".
                    strPlaceHolder = Microsoft.VisualBasic.Right(strPlaceHolder, Len(strPlaceHolder) - InStr(strPlaceHolder, "#"))
                Loop Until InStr(strPlaceHolder, "#") = 0
                Dim strName As String = lstDebtorList.Text
                ' The name is everything before the last '#', without the '#' itself. Example:
                ' "Debtor A#12345" has length 14 and its ID is "12345" (length 5), so the name is
                ' Trim(Left(s, 14 - 5 - 1)) = "Debtor A". For "A#B#7" the name keeps the inner '#'
                ' as "A#B".
                strName = Trim(Microsoft.VisualBasic.Left(strName, Len(strName) - Len(strPlaceHolder) - 1))
                Dim strTempString As String = "Do you want to remove " & strName & " from this account?"
                ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
                ' removal.
                Dim msgBoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
                Dim strTemp2 As String = "Remove Debtor?"
                Dim result = MsgBox(strTempString, msgBoxStyle, strTemp2)
                If result = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Only a debtor currently loaded in a tab slot needs the slot emptied. Both change
                ' flags are cleared before the save question, so answering No drops the pending
                ' edits for good.
                If txtIdNumber1.Text = strPlaceHolder Then
                    If m_shoDebtor1Changed = 1 Or m_shoDebtor1LettersChanged = 1 Then
                        m_shoDebtor1Changed = 0
                        m_shoDebtor1LettersChanged = 0
                        strTempString = "Do you want to save changes to " & strName & " first?"
                        msgBoxStyle = MsgBoxStyle.YesNo
                        strTemp2 = "Save Debtor?"
                        result = MsgBox(strTempString, msgBoxStyle, strTemp2)
                        If result = vbYes Then
                            ' CheckDebtor1 runs before SaveDebtor1. The letters flag, cleared
                            ' above, is set to 1 again just before SaveDebtor1Letters.
                            CheckDebtor1()
                            SaveDebtor1()
                            m_shoDebtor1LettersChanged = 1
                            SaveDebtor1Letters()
                        End If
                    End If
                    ' Whether or not anything was saved, slot 1 is emptied and disabled, and its
                    ' tab and radio captions go back to their defaults.
                    ClearDebtor1()
                    ClearDebtor1Letters()
                    DisableDebtor1()
                    DisableDebtor1Letters()
                    TabDebtor1.Text = "  Debtor 1  "
                    rdoDebtor1.Text = "Debtor 1"
                End If
                ' This is tested separately from slot 1, so the same ID is cleared from whichever
                ' slot holds it.
                If txtIdNumber2.Text = strPlaceHolder Then
                    If m_shoDebtor2Changed = 1 Or m_shoDebtor2LettersChanged = 1 Then
                        m_shoDebtor2Changed = 0
                        m_shoDebtor2LettersChanged = 0
                        strTempString = "Do you want to save changes to " & strName & " first?"
                        msgBoxStyle = MsgBoxStyle.YesNo
                        strTemp2 = "Save Debtor?"
                        result = MsgBox(strTempString, msgBoxStyle, strTemp2)
                        If result = vbYes Then
                            CheckDebtor2()
                            SaveDebtor2()
                            m_shoDebtor2LettersChanged = 1
                            SaveDebtor2Letters()
                        End If
                    End If
                    ClearDebtor2()
                    ClearDebtor2Letters()
                    DisableDebtor2()
                    DisableDebtor2Letters()
                    TabDebtor2.Text = "  Debtor 2  "
                    rdoDebtor2.Text = "Debtor 2"
                End If

                ' Items.Remove takes the item text and removes the first item equal to it. This
                ' happens before any database write.
                lstDebtorList.Items.Remove(lstDebtorList.Text)

                'debtorindex
                strSQL = "SELECT RecordID FROM debtorindex"
                ' This is the first of three identical passes, for debtorindex, DebtorLetters and
                ' LetterTable. It collects the RecordIDs linking this account to this ID number
                ' that are not already flagged, so records removed earlier are not processed
                ' again. Single quotes inside values are doubled before they go into the SQL text.
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND IDNumber = '" & Replace(strPlaceHolder, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                ' The stack frame is built with file information so GetFileLineNumber can report
                ' this statement's source line. Without debug symbols it returns 0.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' With m_strWhichRead set to "2", the rows are read back from m_recSelect2 just
                ' below.
                m_strWhichRead = "2"
                ReadData()
                If m_recSelect2.Rows.Count > 0 Then
                    For intRecord = 0 To m_recSelect2.Rows.Count - 1
                        strWhichRecord = Trim(m_recSelect2.Rows(intRecord).Item("RecordID").ToString)

                        ' This is a soft delete: the row stays and is flagged. RecordStamp is the
                        ' current UTC time turned into text in the current culture's date format.
                        strSQL = "UPDATE debtorindex SET NeedDelete = True"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        strWhereTable = "debtorindex"

                        ' Untagged DranoRenRI rows for this record and table are deleted before
                        ' the per-user rows are inserted, so repeating a removal does not pile up
                        ' untagged duplicates. Rows that have a Tagged value are left alone.
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strWhereTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        ' This adds one DranoRenRI row per online user, numbered from 1. Example:
                        ' with 3 online users, each matched record costs one UPDATE, one DELETE
                        ' and three INSERTs. With 0 users the loop does not run, and only the flag
                        ' and the delete happen.
                        For intUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strWhichRecord, "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intUser), "'", "''") & "'"
                            strSQL = strSQL & ", '" & strWhereTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()
                        Next intUser
                    Next intRecord
                End If


                'debtorletters
                strSQL = "SELECT RecordID FROM DebtorLetters"
                ' This second pass, for DebtorLetters, refills m_recSelect2 and so replaces the
                ' debtorindex rows read above.
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND IDNumber = '" & Replace(strPlaceHolder, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                If m_recSelect2.Rows.Count > 0 Then
                    For intRecord = 0 To m_recSelect2.Rows.Count - 1
                        strWhichRecord = Trim(m_recSelect2.Rows(intRecord).Item("RecordID").ToString)

                        strSQL = "UPDATE DebtorLetters SET NeedDelete = True"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        ' WhichTable records the source table, which keeps DranoRenRI rows with
                        ' the same RecordID in different tables apart.
                        strWhereTable = "DebtorLetters"

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strWhereTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        For intUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strWhichRecord, "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intUser), "'", "''") & "'"
                            strSQL = strSQL & ", '" & strWhereTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()
                        Next intUser
                    Next intRecord
                End If

                'letter table
                strSQL = "SELECT RecordID FROM LetterTable"
                ' This third pass, for LetterTable, matches the two above apart from the table
                ' name.
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND IDNumber = '" & Replace(strPlaceHolder, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                If m_recSelect2.Rows.Count > 0 Then
                    For intRecord = 0 To m_recSelect2.Rows.Count - 1
                        strWhichRecord = Trim(m_recSelect2.Rows(intRecord).Item("RecordID").ToString)

                        strSQL = "UPDATE LetterTable SET NeedDelete = True"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        strWhereTable = "LetterTable"

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strWhichRecord, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strWhereTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        For intUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strWhichRecord, "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intUser), "'", "''") & "'"
                            strSQL = strSQL & ", '" & strWhereTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()
                        Next intUser
                    Next intRecord
                End If

                ' Orphan check: any unflagged debtorindex row for the same ID under a different
                ' account means the debtor is still linked elsewhere. This read uses "1" and
                ' m_recSelect1, so m_recSelect2 still holds the last pass's rows.
                strSQL = "SELECT AccountNumber FROM debtorindex WHERE IDNumber = '" & Replace(strPlaceHolder, "'", "''") & "'"
                strSQL = strSQL & " AND AccountNumber <> '" & Replace(m_strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadData()
                Dim shoOrphan As Boolean = True
                If m_recSelect1.Rows.Count > 0 Then
                    shoOrphan = False
                End If
                strSQL = "UPDATE Debtors SET"
                ' The Boolean is concatenated as its text, True or False. Example: if the ID is
                ' still on one other account, the count is 1, shoOrphan becomes False and the SQL
                ' reads IsOrphan = False.
                strSQL = strSQL & " IsOrphan = " & shoOrphan
                strSQL = strSQL & " WHERE idnumber = '" & Replace(strPlaceHolder, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                strWhereTable = "Debtors"
                ' The Debtors entry in DranoRenRI is keyed by the ID number itself rather than by
                ' a RecordID read from a table.
                strDebtorID = strPlaceHolder
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & Replace(strDebtorID, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhereTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                ' As in the passes above, each online user gets a row, here naming the Debtors
                ' table.
                For intUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & Replace(strDebtorID, "'", "''") & "'"
                    strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intUser), "'", "''") & "'"
                    strSQL = strSQL & ", '" & strWhereTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next intUser

                ' PopulateDebtorPayCombos runs only after all writes for the removal have been
                ' issued.
                PopulateDebtorPayCombos()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Each reset button forwards to its own routine. This one calls ResetLetterDates, and the two
    ''' numbered buttons call the versions for slot 1 and slot 2.
    ''' </summary>
    Private Sub CmdResetDates_Click(sender As Object, e As EventArgs) Handles cmdResetDates.Click

        ResetLetterDates()

    End Sub

    Private Sub CmdResetDates1_Click(sender As Object, e As EventArgs) Handles cmdResetDates1.Click

        ResetLetterDates1()

    End Sub

    Private Sub CmdResetDates2_Click(sender As Object, e As EventArgs) Handles cmdResetDates2.Click

        ResetLetterDates2()

    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click

        ' SaveAll runs before the form closes. The payments button sets the same m_shoWhereToGo
        ' value of 1 before it closes.
        SaveAll()
        m_shoWhereToGo = 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' Blanks every garnishment field and unchecks every box, then zeroes m_shoGarnishmentChanged
    ''' last, once all fields are blank. It leaves the two notes boxes enabled but disables
    ''' chkAnswerReceived, so only EnableGarnishment turns that check box back on.
    ''' </summary>
    Private Sub ClearGarnishment()

        cboDebtorName1.Text = ""
        cboDebtorName2.Text = ""
        cboDebtorName3.Text = ""
        cboDebtorName4.Text = ""
        txtDebtorAddress1.Text = ""
        txtDebtorAddress2.Text = ""
        txtDebtorAddress3.Text = ""
        txtDebtorAddress4.Text = ""
        txtDebtorSSN1.Text = ""
        txtDebtorSSN2.Text = ""
        txtDebtorSSN3.Text = ""
        txtDebtorSSN4.Text = ""
        txtLast4SSN1.Text = ""
        txtLast4SSN2.Text = ""
        txtLast4SSN3.Text = ""
        txtLast4SSN4.Text = ""
        txtDOB1.Text = ""
        txtDOB2.Text = ""
        txtDOB3.Text = ""
        txtDOB4.Text = ""
        TxtGarnisheeNotes.Text = ""
        txtGarnisheeName.Text = ""
        txtGarnisheeContact.Text = ""
        txtGarnisheeAddress1.Text = ""
        txtGarnisheeAddress2.Text = ""
        txtGarnisheePhone.Text = ""
        txtGarnishmentCounty.Text = ""
        txtDebtorID1.Text = ""
        txtDebtorID2.Text = ""
        txtDebtorID3.Text = ""
        txtDebtorID4.Text = ""
        rdoWage.Checked = False
        rdoBank.Checked = False
        rdoOther.Checked = False
        TxtNewNotesG.Text = ""
        TxtGarnNotes.Text = ""
        txtGarnishmentDescription.Text = ""
        txtAttorneyDate.Text = ""
        txtStartDate.Text = ""
        txtGarnishDays.Text = ""
        txtEndDate.Text = ""
        txtServeDate.Text = ""
        txtLastContact.Text = ""
        txtGarnishmentNote.Text = ""
        txtGarnOther1.Text = ""
        txtGarnOther2.Text = ""
        txtGarnOther3.Text = ""
        txtGarnOther4.Text = ""
        txtGarnOther5.Text = ""
        txtGarnOther6.Text = ""
        txtGarnOther7.Text = ""
        txtGarnOther8.Text = ""
        chkGarnishmentMarkedPrint.Checked = False
        chkGarnishmentMarked.Checked = False
        txtGarnishmentID.Text = ""
        chkActiveGarnishment.Checked = False
        chkAnswerReceived.Enabled = False
        chkGarnDoSearch.Checked = False
        chkShowCause.Checked = False
        chkAnswerReceived.Checked = False
        m_shoGarnishmentChanged = 0
        TxtGarnNotes.Enabled = True
        TxtGarnisheeNotes.Enabled = True

    End Sub

    ''' <summary>
    ''' Turns on the same controls that DisableGarnishment turns off, including the five date
    ''' pickers. ReadOnly is not changed here, so after DisableGarnishment the two notes boxes come
    ''' back enabled but still read-only.
    ''' </summary>
    Private Sub EnableGarnishment()

        cboDebtorName1.Enabled = True
        cboDebtorName2.Enabled = True
        cboDebtorName3.Enabled = True
        cboDebtorName4.Enabled = True
        txtDebtorAddress1.Enabled = True
        TxtGarnNotes.Enabled = True
        TxtGarnisheeNotes.Enabled = True
        TxtNewNotesG.Enabled = True
        txtDebtorAddress2.Enabled = True
        txtDebtorAddress3.Enabled = True
        txtDebtorAddress4.Enabled = True
        txtDebtorSSN1.Enabled = True
        txtDebtorSSN2.Enabled = True
        txtDebtorSSN3.Enabled = True
        txtDebtorSSN4.Enabled = True
        txtDOB1.Enabled = True
        txtDOB2.Enabled = True
        txtDOB3.Enabled = True
        txtDOB4.Enabled = True
        txtGarnisheeName.Enabled = True
        txtGarnisheeContact.Enabled = True
        txtGarnisheeAddress1.Enabled = True
        txtGarnisheeAddress2.Enabled = True
        txtGarnisheePhone.Enabled = True
        txtGarnishmentCounty.Enabled = True
        rdoWage.Enabled = True
        rdoBank.Enabled = True
        rdoOther.Enabled = True
        txtGarnishmentDescription.Enabled = True
        txtGarnishDays.Enabled = True
        txtAttorneyDate.Enabled = True
        txtStartDate.Enabled = True
        txtEndDate.Enabled = True
        txtServeDate.Enabled = True
        txtLastContact.Enabled = True
        PickAttorneyDate.Enabled = True
        PickStartDate.Enabled = True
        PickEndDate.Enabled = True
        PickServeDate.Enabled = True
        PickContactDate.Enabled = True
        txtGarnishmentNote.Enabled = True
        txtGarnOther1.Enabled = True
        txtGarnOther2.Enabled = True
        txtGarnOther3.Enabled = True
        txtGarnOther4.Enabled = True
        txtGarnOther5.Enabled = True
        txtGarnOther6.Enabled = True
        txtGarnOther7.Enabled = True
        txtGarnOther8.Enabled = True
        chkGarnishmentMarkedPrint.Enabled = True
        chkGarnishmentMarked.Enabled = True
        txtGarnishmentID.Enabled = True
        chkActiveGarnishment.Enabled = True
        chkAnswerReceived.Enabled = True
        chkGarnDoSearch.Enabled = True
        chkShowCause.Enabled = True

    End Sub

    ''' <summary>
    ''' Disables every control EnableGarnishment enables and also makes TxtGarnNotes and
    ''' TxtGarnisheeNotes read-only. The txtLast4SSN and txtDebtorID boxes are changed by neither
    ''' routine; ClearGarnishment only blanks them.
    ''' </summary>
    Private Sub DisableGarnishment()

        cboDebtorName1.Enabled = False
        cboDebtorName2.Enabled = False
        cboDebtorName3.Enabled = False
        cboDebtorName4.Enabled = False
        TxtGarnNotes.Enabled = False
        TxtGarnisheeNotes.Enabled = False
        TxtGarnNotes.ReadOnly = True
        TxtGarnisheeNotes.ReadOnly = True
        TxtNewNotesG.Enabled = False
        txtDebtorAddress1.Enabled = False
        txtDebtorAddress2.Enabled = False
        txtDebtorAddress3.Enabled = False
        txtDebtorAddress4.Enabled = False
        txtDebtorSSN1.Enabled = False
        txtDebtorSSN2.Enabled = False
        txtDebtorSSN3.Enabled = False
        txtDebtorSSN4.Enabled = False
        txtDOB1.Enabled = False
        txtDOB2.Enabled = False
        txtDOB3.Enabled = False
        txtDOB4.Enabled = False
        txtGarnisheeName.Enabled = False
        txtGarnisheeContact.Enabled = False
        txtGarnisheeAddress1.Enabled = False
        txtGarnisheeAddress2.Enabled = False
        txtGarnisheePhone.Enabled = False
        txtGarnishmentCounty.Enabled = False
        rdoWage.Enabled = False
        rdoBank.Enabled = False
        rdoOther.Enabled = False
        txtGarnishmentDescription.Enabled = False
        txtGarnishDays.Enabled = False
        txtAttorneyDate.Enabled = False
        txtStartDate.Enabled = False
        txtEndDate.Enabled = False
        txtServeDate.Enabled = False
        txtLastContact.Enabled = False
        PickAttorneyDate.Enabled = False
        PickStartDate.Enabled = False
        PickEndDate.Enabled = False
        PickServeDate.Enabled = False
        PickContactDate.Enabled = False
        txtGarnishmentNote.Enabled = False
        txtGarnOther1.Enabled = False
        txtGarnOther2.Enabled = False
        txtGarnOther3.Enabled = False
        txtGarnOther4.Enabled = False
        txtGarnOther5.Enabled = False
        txtGarnOther6.Enabled = False
        txtGarnOther7.Enabled = False
        txtGarnOther8.Enabled = False
        chkGarnishmentMarkedPrint.Enabled = False
        chkGarnishmentMarked.Enabled = False
        txtGarnishmentID.Enabled = False
        chkActiveGarnishment.Enabled = False
        chkAnswerReceived.Enabled = False
        chkGarnDoSearch.Enabled = False
        chkShowCause.Enabled = False

    End Sub

    Private Sub CmdViewAllPayments_Click(sender As Object, e As EventArgs) Handles cmdViewAllPayments.Click

        'If this is an update then save first
        'Then go to the payments program
        If p_shoAccViewAllPay(p_shoDataBase) = 0 Then
            ' Without the per-database view permission the handler returns before anything is
            ' copied or disabled.
            MsgBox("You do not have permission to View All Payments!", vbInformation)
            Exit Sub
        End If

        ' The account number and, below, p_strFromScreen = "payments" are set whatever the answer
        ' to the save question.
        p_strAccountNumber = m_strAccountNumber
        ' The button stays disabled through the prompt and the close, whichever answer is given.
        cmdViewAllPayments.Enabled = False
        Dim strTempString As String = "Do you want to save any changes first?"
        Dim msgBoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical

        Dim strTemp2 As String = "Save Changes First?"

        ' Yes runs SaveAll first, and No skips it. Both paths then close the form with
        ' m_shoWhereToGo set to 1.
        Dim result = MsgBox(strTempString, msgBoxStyle, strTemp2)
        If result = MsgBoxResult.Yes Then
            SaveAll()
        End If
        m_shoWhereToGo = 1
        p_strFromScreen = "payments"
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads the double-clicked debtor into one of two tab slots, taking the ID after the last '#'
    ''' as in CmdRemove_Click. A debtor already in a slot only has its tab selected. Otherwise
    ''' m_shoLastPop alternates the slots: 0 or 2 loads slot 1 and sets it to 1, and 1 loads slot 2
    ''' and sets it to 2. Example: starting from 0, three new debtors go to slot 1, slot 2 and slot
    ''' 1 again, replacing the first. Any other value loads nothing.
    ''' </summary>
    Private Sub LstDebtorList_DoubleClick(sender As Object, e As EventArgs) Handles lstDebtorList.DoubleClick

        If lstDebtorList.SelectedIndex > -1 Then
            Dim strPlaceHolder As String = lstDebtorList.Text
            Do
                strPlaceHolder = Microsoft.VisualBasic.Right(strPlaceHolder, Len(strPlaceHolder) - InStr(strPlaceHolder, "#"))
            Loop Until InStr(strPlaceHolder, "#") = 0
            ' The selection is cleared only after the ID has been copied out of the item text.
            lstDebtorList.SelectedIndex = -1
            ' Tab index 1 shows slot 1 and tab index 2 shows slot 2, so an ID already loaded just
            ' switches tabs.
            If txtIdNumber1.Text = strPlaceHolder Then
                TbcMain.SelectTab(1)
                Exit Sub
            End If
            If txtIdNumber2.Text = strPlaceHolder Then
                TbcMain.SelectTab(2)
                Exit Sub
            End If

            If m_shoLastPop = 0 Or m_shoLastPop = 2 Then
                ' Before slot 1 is overwritten, its pending edits may be saved. The flags are
                ' cleared first, so answering No discards them.
                If m_shoDebtor1Changed = 1 Or m_shoDebtor1LettersChanged = 1 Then
                    m_shoDebtor1Changed = 0
                    m_shoDebtor1LettersChanged = 0
                    Dim strTempString As String = "Do you want to save changes to " & TabDebtor1.Text & "?"
                    Dim msgBoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
                    Dim strTemp2 As String = "Save Changes First?"
                    Dim result = MsgBox(strTempString, msgBoxStyle, strTemp2)
                    If result = MsgBoxResult.Yes Then
                        CheckDebtor1()
                        SaveDebtor1()
                        SaveDebtor1Letters()
                    End If

                End If
                ' m_strDebtor1ID must be set before PopulateDebtor1 and PopulateDebtor1Letters
                ' run. The changed flags and the New flag are then zeroed, so the loaded debtor
                ' starts with no pending edits.
                m_strDebtor1ID = strPlaceHolder
                m_shoLastPop = 1
                PopulateDebtor1()
                PopulateDebtor1Letters()
                m_shoDebtor1Changed = 0
                m_shoDebtor1LettersChanged = 0
                m_shoDebtor1New = 0
                TbcMain.SelectTab(1)
            ElseIf m_shoLastPop = 1 Then
                If m_shoDebtor2Changed = 1 Or m_shoDebtor2LettersChanged = 1 Then
                    m_shoDebtor2Changed = 0
                    m_shoDebtor2LettersChanged = 0
                    Dim strTempString As String = "Do you want to save changes to " & TabDebtor2.Text & "?"
                    Dim msgBoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
                    Dim strTemp2 As String = "Save Changes First?"
                    Dim result = MsgBox(strTempString, msgBoxStyle, strTemp2)
                    If result = MsgBoxResult.Yes Then
                        CheckDebtor2()
                        SaveDebtor2()
                        SaveDebtor2Letters()
                    End If

                End If
                ' This mirrors slot 1, using m_strDebtor2ID, the Debtor2 routines and tab index 2.
                m_strDebtor2ID = strPlaceHolder
                m_shoLastPop = 2
                PopulateDebtor2()
                PopulateDebtor2Letters()
                m_shoDebtor2Changed = 0
                m_shoDebtor2LettersChanged = 0
                m_shoDebtor2New = 0
                TbcMain.SelectTab(2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' An item reads as "name # path". The label gets the text before the first '#', and the path
    ''' gets the text after the last '#'. A report path (".rpt") is printed, not opened.
    ''' </summary>
    Private Sub ClickLetterCombo()

        ' With no letter selected, the labels and the button keep their previous state.
        If lstLetters.SelectedIndex > -1 Then

            Dim strTmp1 As String = lstLetters.Text : Dim strTmp2 As String

            ' This uses the same last-'#' loop as the debtor list. Example: "Notice#form.rpt"
            ' gives the path "form.rpt" and the label "Notice". "A#B#x.doc" gives the path "x.doc"
            ' and the label "A".
            Do
                strTmp1 = Strings.Right(strTmp1, Len(strTmp1) - InStr(strTmp1, "#"))
            Loop Until InStr(strTmp1, "#") = 0

            strTmp2 = Strings.Left(lstLetters.Text, InStr(lstLetters.Text, "#") - 1)

            lblLetterName.Text = Trim(strTmp2)
            lblPathName.Text = Trim(strTmp1)

            ' The check uses the path's last four characters. For "form.rpt" the button is hidden,
            ' and for "x.doc" it is shown.
            cmdOpenLetter3.Visible = Strings.Right(lblPathName.Text, 4) <> ".rpt"

        End If

    End Sub

    ''' <summary>
    ''' Single and double clicks both go to ClickLetterCombo, so either one refreshes the letter
    ''' name, the path and the button.
    ''' </summary>
    Private Sub LstLetters_Click(sender As Object, e As EventArgs) Handles lstLetters.Click

        ClickLetterCombo()

    End Sub

    Private Sub LstLetters_DoubleClick(sender As Object, e As EventArgs) Handles lstLetters.DoubleClick

        ClickLetterCombo()

    End Sub

End Class
