' Drives the account form's hover cursor and colour, the flags that mark debtor letters and
' creditor 1 as edited, and the selections made in its debtor, creditor and payer combo boxes.
' Picking a debtor from the active or inactive combo links that debtor to the account: it adds a
' debtorindex row and clears the debtor's IsOrphan flag. For each record it changes, it then
' rewrites that record's DranoRenRI rows, deleting the untagged ones and inserting one per online
' user. Picking creditor 1 either offers to save pending edits or recomputes IsLead for the
' outgoing creditor, then loads the new one. Every statement is handed over through m_strSQL, with
' m_strErrorLine, before ReadData or WriteData runs, and the m_sho flags such as m_shoOnShow gate
' most handlers.
Imports System.Math
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Net.Mail

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed command button, giving the hand cursor and the
    ''' p_clrBackColorMove colour while the mouse is over it; Sender is late bound, so backcolor is
    ''' resolved at run time.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(Sender As Object, e As MouseEventArgs) Handles _
        CmdAddGarnishment.MouseMove, CmdDeleteGarn.MouseMove, CmdLockUnlock.MouseMove,
        CmdCancel.MouseMove, CmdSave.MouseMove, CmdPrint.MouseMove, CmdSubmitG.MouseMove,
        CmdAddNew.MouseMove, CmdRecordPayment.MouseMove, cmdViewAllPayments.MouseMove, cmdDelete1.MouseMove,
        cmdEditCreditorsPaid.MouseMove, cmdClearCreditorsPaid.MouseMove, cmdPaths.MouseMove,
        cmdCombine.MouseMove, cmdNext.MouseMove, cmdPrevious.MouseMove, CmdSwap1.MouseMove,
        cmdMotionNew.MouseMove, cmdMotionRemove.MouseMove, cmdMotionSave.MouseMove,
        CmdSwap2.MouseMove, cmdSpellCheck.MouseMove, CmdNamePath1.MouseMove, cmdSpellCheck1.MouseMove,
        cmdSpellCheck2.MouseMove, cmdSpellCheck3.MouseMove, cmdOtherAddresses.MouseMove, cmdCopy1.MouseMove, cmdCopy2.MouseMove,
        cmdCourtsSheriffs.MouseMove, cmdSend1.MouseMove, cmdSend2.MouseMove, cmdSubmit.MouseMove,
        cmdSubmit1.MouseMove, cmdSubmit2.MouseMove, cmdPopRestore.MouseMove, cmdSaveCheck.MouseMove,
        cmdChecksIssued.MouseMove, cmdDeleteCheck.MouseMove, cmdSaveGarnishment.MouseMove,
        cmdRemoveCreditorsPaid.MouseMove, cmdClearOtherCreditors.MouseMove, cmdRemove.MouseMove,
        cmdRemoveOtherCreditors.MouseMove, cmdEditOtherCreditors.MouseMove, cmdSaveCreditorsPaid.MouseMove,
        cmdSaveOtherCreditors.MouseMove, cmdLockUnlockCreditor1.MouseMove, cmdLockUnlockCreditor2.MouseMove,
        cmdDial11.MouseMove, cmdDial12.MouseMove, cmdDial21.MouseMove, cmdDial22.MouseMove,
        cmdScore1.MouseMove, cmdScore2.MouseMove, cmdNote2Debtor1.MouseMove, cmdNote2Debtor2.MouseMove,
        cmdOpenLetter1.MouseMove, cmdOpenLetter3.MouseMove, cmdNewEmployOrBank1.MouseMove, cmdNewEmployOrBank2.MouseMove,
        cmdLockUnlockDebtor.MouseMove,
        cmdNewGarnishees.MouseMove, cmdMergeDocsPath.MouseMove, cmdAttDocsPath.MouseMove,
        cmdNonSchDocsPath.MouseMove, cmdDeleteAccount.MouseMove, cmdNew1.MouseMove,
        cmdLetterSave1.MouseMove, cmdPayAsYouGo1.MouseMove,
        cmdAddNewCreditor1.MouseMove, cmdRemoveCreditor1.MouseMove, cmdShowAllAccounts.MouseMove,
        cmdViewUsers.MouseMove, cmdReset.MouseMove, cmdJDStatementOfAccount.MouseMove, cmdStatementOfAccount1.MouseMove,
        cmdMonthlyStatement1.MouseMove, cmdResetDates.MouseMove, cmdResetDates1.MouseMove, cmdResetDates2.MouseMove

        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub
    ''' <summary>
    ''' Puts the default cursor back when the mouse leaves the link label.
    ''' </summary>
    Private Sub LabelLink_MouseLeave(Sender As Object, e As EventArgs) Handles _
        LinkLabel5.MouseLeave

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Shows the hand cursor while the mouse is over the link label.
    ''' </summary>
    Private Sub LabelLink_MouseMove(Sender As Object, e As MouseEventArgs) Handles _
        LinkLabel5.MouseMove

        Cursor.Current = Cursors.Hand

    End Sub
    ''' <summary>
    ''' Marks debtor 1's letter settings as changed when a frequency or settlement radio toggles,
    ''' unless m_shoFromTypeChange is nonzero and no letters ID number is filled in yet.
    ''' </summary>
    Private Sub Debtor1Letters_RadioChanged(sender As Object, e As EventArgs) _
        Handles rdoMonthly1.CheckedChanged, rdoDays1.CheckedChanged,
                rdoSettleDollar1.CheckedChanged, rdoSettlePer1.CheckedChanged

        If m_shoFromTypeChange = 0 Or txtIDNumber1Letters.Text > "" Then
            m_shoDebtor1LettersChanged = 1
        End If

    End Sub
    ''' <summary>
    ''' Same rule as for debtor 1, applied to debtor 2's letter radios and
    ''' m_shoDebtor2LettersChanged.
    ''' </summary>
    Private Sub Debtor2Letters_RadioChanged(sender As Object, e As EventArgs) _
        Handles rdoMonthly2.CheckedChanged, rdoDays2.CheckedChanged,
                rdoSettleDollar2.CheckedChanged, rdoSettlePer2.CheckedChanged

        If m_shoFromTypeChange = 0 Or txtIDNumber2Letters.Text > "" Then
            m_shoDebtor2LettersChanged = 1
        End If

    End Sub
    Private Sub AddDebtorCombos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboActiveDebtor.SelectedIndexChanged, cboInActiveDebtor.SelectedIndexChanged

        Dim strIDNumber As String

        ' The combo text ends in "#" and the ID; the loop keeps only what follows the last "#", so
        ' "Smith #123" becomes "123" and "A#B#45" becomes "B#45" and then "45", while text with no
        ' "#" is kept whole.
        strIDNumber = sender.Text
        Do
            strIDNumber = Microsoft.VisualBasic.Right(strIDNumber, Len(strIDNumber) - InStr(strIDNumber, "#"))
        Loop While InStr(strIDNumber, "#") <> 0
        ' The list gets the full display text, name and "#ID" together, not just the extracted ID.
        lstDebtorList.Items.Add(sender.Text)
        ' Runs before the INSERT, which takes the new index row's RecordID from m_strNewIDNumber.
        NewIDNumber()

        Dim l_strSQL As String
        Dim l_shoOnlineCount As Short
        Dim l_shoCount As Short
        Dim l_strWhichTable As String
        Dim l_strRecordID As String
        ' The stamp is the current UTC time turned into text by the running culture; OnlineID
        ' comes from the per-database array and is not passed through SqlText.
        l_strSQL = "INSERT INTO debtorindex (AccountNumber, IDNumber, RecordStamp, RecordID, OnlineID) VALUES ('"
        l_strSQL = l_strSQL & SqlText(m_strAccountNumber) & "', '" & SqlText(strIDNumber) & "'"
        l_strSQL = l_strSQL & ", '" & Now.ToUniversalTime & "'"
        l_strSQL = l_strSQL & ", '" & SqlText(m_strNewIDNumber) & "'"
        l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
        ' Records the current source line, which is 0 without debug symbols, in m_strErrorLine
        ' next to the statement placed in m_strSQL.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteData()

        'DRANOREN:
        l_strWhichTable = "debtorindex"
        l_strRecordID = m_strNewIDNumber

        ' Removes only the untagged DranoRenRI rows for this record and table, so the inserts
        ' below do not pile up duplicates, while tagged rows are kept.
        l_strSQL = "DELETE FROM DranoRenRI"
        l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strRecordID) & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
        l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteData()

        ' Inserts one DranoRenRI row for each online user, indexed 1 to p_shoOnlineUsers; a count
        ' of 0 inserts nothing.
        l_shoOnlineCount = p_shoOnlineUsers(p_shoDataBase)
        For l_shoCount = 1 To l_shoOnlineCount
            l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & SqlText(l_strRecordID) & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
            l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
            l_strSQL = l_strSQL & ");"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = l_strSQL
            WriteData()
        Next l_shoCount

        ' The debtor now belongs to an account, so it is no longer an orphan; the match uses the
        ' ID taken from the combo text.
        l_strSQL = "UPDATE Debtors SET"
        l_strSQL = l_strSQL & " IsOrphan = False"
        l_strSQL = l_strSQL & " WHERE idnumber = '" & SqlText(strIDNumber) & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteData()

        'DRANOREN:
        l_strWhichTable = "Debtors"
        ' Repeats the DranoRenRI refresh for the Debtors row, keyed by the debtor's own ID rather
        ' than the new index RecordID.
        l_strRecordID = strIDNumber

        l_strSQL = "DELETE FROM DranoRenRI"
        l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strRecordID) & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
        l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteData()

        l_shoOnlineCount = p_shoOnlineUsers(p_shoDataBase)
        For l_shoCount = 1 To l_shoOnlineCount
            l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & SqlText(l_strRecordID) & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
            l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
            l_strSQL = l_strSQL & ");"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = l_strSQL
            WriteData()
        Next l_shoCount

        ' Rebuilds the payer combos so the debtor just linked can be chosen as a payer.
        PopulateDebtorPayCombos()

    End Sub
    ''' <summary>
    ''' CboPaidID is read as a parallel list: the selected position in CboDebtorPay1 picks the payer
    ''' ID at the same index, so both must be filled in the same order. Nothing happens while the
    ''' form is still showing or the combo is empty.
    ''' </summary>
    Private Sub CboDebtorPay1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDebtorPay1.SelectedIndexChanged

        If CboDebtorPay1.Items.count = 0 Then Exit Sub
        If m_shoOnShow = 1 Then Exit Sub

        Dim l_lngWhich As Long

        l_lngWhich = CboDebtorPay1.SelectedIndex
        TxtPaidBy1.text = CboPaidID.items(l_lngWhich)

    End Sub
    ''' <summary>
    ''' Parallel-list lookup for payer slot 2, with the same guards as slot 1.
    ''' </summary>
    Private Sub CboDebtorPay2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDebtorPay2.SelectedIndexChanged

        If CboDebtorPay2.Items.count = 0 Then Exit Sub
        If m_shoOnShow = 1 Then Exit Sub

        Dim l_lngWhich As Long

        l_lngWhich = CboDebtorPay2.SelectedIndex
        TxtPaidBy2.Text = CboPaidID.Items(l_lngWhich)

    End Sub
    ''' <summary>
    ''' Parallel-list lookup for payer slot 3, with the same guards as slot 1.
    ''' </summary>
    Private Sub CboDebtorPay3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDebtorPay3.SelectedIndexChanged

        If CboDebtorPay3.Items.count = 0 Then Exit Sub
        If m_shoOnShow = 1 Then Exit Sub

        Dim l_lngWhich As Long

        l_lngWhich = CboDebtorPay3.SelectedIndex
        TxtPaidBy3.text = CboPaidID.items(l_lngWhich)

    End Sub
    ''' <summary>
    ''' Parallel-list lookup for payer slot 4, with the same guards as slot 1.
    ''' </summary>
    Private Sub CboDebtorPay4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDebtorPay4.SelectedIndexChanged

        If CboDebtorPay4.Items.count = 0 Then Exit Sub
        If m_shoOnShow = 1 Then Exit Sub

        Dim l_lngWhich As Long

        l_lngWhich = CboDebtorPay4.SelectedIndex
        TxtPaidBy4.text = CboPaidID.items(l_lngWhich)

    End Sub
    ''' <summary>
    ''' Swaps creditor 1 for the chosen creditor, extracting the ID after the last "#" the same way
    ''' the debtor combo handler does.
    ''' </summary>
    Private Sub CreditorCombos1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboActiveCreditor1.SelectedIndexChanged, cboInActiveCreditor1.SelectedIndexChanged

        Dim l_strIDNumber As String

        l_strIDNumber = sender.Text
        Do
            l_strIDNumber = Microsoft.VisualBasic.Right(l_strIDNumber, Len(l_strIDNumber) - InStr(l_strIDNumber, "#"))
        Loop While 0 <> InStr(l_strIDNumber, "#")

        Dim l_lngAns As Long

        ' With unsaved edits, the user may save them first, with m_shoNeedLeadCheck set to 1 only
        ' around the check and save; answering No lets ClearCreditor1 below discard them.
        If m_shoCreditor1Changed = 1 Then
            l_lngAns = MsgBox("Do you want to save changes to the Creditor 1?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Save Changes First?")
            If l_lngAns = vbYes Then
                m_shoNeedLeadCheck = 1
                CheckCreditor1()
                SaveCreditor1()
                m_shoNeedLeadCheck = 0
            End If
        Else
            'THIS SECTION IS FOR IF THEY CHANGE THE ORIGINAL CREDITOR.  THEN, DETERMINE
            'IF THERE ARE OTHER ACCOUNTS WITH JUDGMENTS WITH THIS CREDITOR AND IF NOT,
            'THEN SET THE CREDITOR TO BEING A 'LEAD'

            If m_strCreditor1ID > "" Then
                ' Looks for judgments on other accounts that still name the outgoing creditor.
                Dim l_strSQL As String
                l_strSQL = "SELECT AccountNumber FROM Judgment"
                l_strSQL = l_strSQL & " WHERE CreditorID = '" & SqlText(m_strCreditor1ID) & "'"
                l_strSQL = l_strSQL & " AND AccountNumber <> '" & SqlText(m_strAccountNumber) & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = l_strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "A"
                ReadData()
                Dim l_blnNotLead As Boolean
                l_blnNotLead = False
                ' No rows means no other account has a judgment with this creditor, so
                ' l_blnNotLead becomes True and the creditor is stored as a lead; one or more rows
                ' stores False.
                If m_recSelectA.Rows.Count = 0 Then
                    l_blnNotLead = True
                End If
                l_strSQL = "UPDATE Creditors SET"
                ' Joining the Boolean into the string writes the literal True or False into the
                ' SQL.
                l_strSQL = l_strSQL & " IsLead = " & l_blnNotLead
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & " WHERE idnumber = '" & SqlText(m_strCreditor1ID) & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                ' The update is built in every case but only written, along with its DranoRenRI
                ' refresh, when creditor 1 is not locked.
                If m_shoIsLockedC1 = 0 Then
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                    Dim l_strWhichTable As String
                    Dim l_strRecordID As String
                    Dim l_shoCount As Short
                    Dim l_shoOnlineCount As Short
                    l_strWhichTable = "Creditors"
                    l_strRecordID = m_strCreditor1ID

                    ' Refreshes DranoRenRI for the outgoing creditor: untagged rows are deleted,
                    ' then one row is added per online user.
                    l_strSQL = "DELETE FROM DranoRenRI"
                    l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strRecordID) & "'"
                    l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()

                    l_shoOnlineCount = p_shoOnlineUsers(p_shoDataBase)
                    For l_shoCount = 1 To l_shoOnlineCount
                        l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & SqlText(l_strRecordID) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                        l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                        l_strSQL = l_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = l_strSQL
                        WriteData()
                    Next l_shoCount
                End If
            End If
        End If

        ' The new creditor's ID must be set before EnableCreditor1 and PopulateCreditor1 run,
        ' because PopulateCreditor1 loads the form from it.
        ClearCreditor1()
        TabCreditor.Text = "  Creditors  "
        m_strCreditor1ID = l_strIDNumber
        txtJudgmentCreditor1ID.Text = m_strCreditor1ID
        EnableCreditor1()
        PopulateCreditor1()
        ' A lead creditor is marked changed straight away, so it counts as unsaved; any other
        ' creditor starts clean.
        If m_blnIsLead1 Then
            m_shoCreditor1Changed = 1
        Else
            m_shoCreditor1Changed = 0
        End If
        txtC_CreditorsIDName1.Focus()

    End Sub
    ''' <summary>
    ''' Stages a creditor chosen from the creditor-2 combos as an extra creditor, without saving it.
    ''' </summary>
    Private Sub CreditorCombos2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboActiveCreditor2.SelectedIndexChanged, cboInActiveCreditor2.SelectedIndexChanged

        Dim l_strIDNumber As String
        l_strIDNumber = sender.Text
        Do
            l_strIDNumber = Microsoft.VisualBasic.Right(l_strIDNumber, Len(l_strIDNumber) - InStr(l_strIDNumber, "#"))
        Loop While 0 <> InStr(l_strIDNumber, "#")

        Dim l_shoCount As Short
        Dim l_shoOK As Short
        Dim l_strIDName As String
        Dim l_strCreditor2 As String

        ' The pick is rejected if any listed other creditor's text ends in "#" plus this ID, using
        ' an ordinal comparison, or if it is already creditor 1.
        l_shoOK = 1
        If lstOtherCreditors.Items.Count > 0 Then
            For l_shoCount = 0 To lstOtherCreditors.Items.Count - 1
                l_strCreditor2 = lstOtherCreditors.Items(l_shoCount)
                If l_strCreditor2.EndsWith("#" & l_strIDNumber, StringComparison.Ordinal) Then
                    l_shoOK = 0
                End If
            Next l_shoCount
        End If
        If l_strIDNumber = m_strCreditor1ID Then l_shoOK = 0
        If l_shoOK = 0 Then
            MsgBox("You already have this person as a creditor!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The name is the combo text minus the trailing "#ID": "Acme Corp #77" has length 13 and
        ' ID length 2, so Left keeps 10 characters, "Acme Corp ", which trims to "Acme Corp".
        l_strIDName = Microsoft.VisualBasic.Left(sender.text, Len(sender.text) - Len(l_strIDNumber) - 1)
        l_strIDName = Trim(l_strIDName)
        lblCreditor2Name.Text = l_strIDName
        txtCreditor2ID.Text = l_strIDNumber
        ' Only saving is offered for a staged creditor; edit and remove stay off because the
        ' creditor is not in the saved list.
        cmdSaveOtherCreditors.Enabled = True
        cmdEditOtherCreditors.Enabled = False
        cmdRemoveOtherCreditors.Enabled = False

    End Sub
    ''' <summary>
    ''' While solicitation mode is on, switching tabs in either control hides both debtor letter
    ''' tabs.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbcControl1.SelectedIndexChanged, tbcControl2.SelectedIndexChanged

        If rdoSolicitation.Checked = True Then
            TabLetters1.Hide()
            TabLetters2.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Outside solicitation mode, switching tabs here hides the solicitation letters tab.
    ''' </summary>
    Private Sub TabControl3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbcControl3.SelectedIndexChanged

        If rdoSolicitation.Checked = False Then
            TabSolicitationLetters.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Any edit on the creditor 1 tab, including the user name and password boxes, marks creditor 1
    ''' as changed. Nothing is marked while the form is loading or a removal is in progress, and
    ''' nothing is marked during a type change unless a creditor ID is already filled in.
    ''' </summary>
    Private Sub Creditor1Tab_TextChange(sender As Object, e As EventArgs) Handles _
            txtC_PrimaryFirstName1.TextChanged, txtC_PrimaryLastName1.TextChanged,
            txtC_PrimaryMailname11.TextChanged, txtC_PrimaryAddress11.TextChanged,
            txtC_PrimaryAddress21.TextChanged, txtC_PrimaryCity1.TextChanged,
            txtC_PrimaryState1.TextChanged, txtC_PrimaryZip1.TextChanged,
            txtC_PrimaryPhone21.TextChanged, txtC_PrimaryPhone11.TextChanged,
            txtC_PrimarySSN1.TextChanged, txtC_CreditorsIDName1.TextChanged,
            txtC_PrimaryDOB1.TextChanged, txtC_PrimaryMailname21.TextChanged,
            txtC_PrimaryEmail1.TextChanged, chkCreditorMarked1.CheckedChanged,
            rdoMonthlyUpdates1.CheckedChanged, rdoQuarterlyUpdates1.CheckedChanged,
            rdoBiAnnualUpdates1.CheckedChanged, rdoAnnualUpdates1.CheckedChanged,
            rdoNoUpdates1.CheckedChanged, txtCreditorOther1.TextChanged,
            chkUpLowC1.CheckedChanged, txtCPassword.TextChanged, txtUserName.TextChanged

        If m_shoOnShow = 1 Then Exit Sub
        If m_shoIsRemove = 1 Then Exit Sub

        If m_shoFromTypeChange = 0 Or txtCreditorID1.Text > "" Then
            m_shoCreditor1Changed = 1
        End If

    End Sub
    ''' <summary>
    ''' Blanking the payer combo's text also blanks its payer ID, because the index lookup only runs
    ''' when a selection is made.
    ''' </summary>
    Private Sub CboDebtorPay1_TextChanged(sender As Object, e As EventArgs) Handles CboDebtorPay1.TextChanged

        If m_shoOnShow = 1 Then Exit Sub
        If CboDebtorPay1.Text = "" Then
            TxtPaidBy1.text = ""
        End If

    End Sub
    ''' <summary>
    ''' Clears payer ID 2 when its combo text is emptied, as for slot 1.
    ''' </summary>
    Private Sub CboDebtorPay2_TextChanged(sender As Object, e As EventArgs) Handles CboDebtorPay2.TextChanged

        If m_shoOnShow = 1 Then Exit Sub
        If CboDebtorPay2.Text = "" Then
            TxtPaidBy2.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Clears payer ID 3 when its combo text is emptied, as for slot 1.
    ''' </summary>
    Private Sub CboDebtorPay3_TextChanged(sender As Object, e As EventArgs) Handles CboDebtorPay3.TextChanged

        If m_shoOnShow = 1 Then Exit Sub
        If CboDebtorPay3.Text = "" Then
            TxtPaidBy3.text = ""
        End If

    End Sub
    ''' <summary>
    ''' Clears payer ID 4 when its combo text is emptied, as for slot 1.
    ''' </summary>
    Private Sub CboDebtorPay4_TextChanged(sender As Object, e As EventArgs) Handles CboDebtorPay4.TextChanged

        If m_shoOnShow = 1 Then Exit Sub
        If CboDebtorPay4.Text = "" Then
            TxtPaidBy4.text = ""
        End If

    End Sub
    ''' <summary>
    ''' Gender may be blank, M or F; the value is uppercased first, so "m" is kept as "M", and
    ''' anything else is cleared and focus stays in the box.
    ''' </summary>
    Private Sub Gender_Leave(sender As Object, e As EventArgs) Handles _
            txtD_GENDER1.Leave, txtD_GENDER2.Leave

        If sender.text = "" Then Exit Sub
        sender.text = UCase(sender.text)
        If sender.text <> "M" And sender.text <> "F" Then
            sender.text = ""
            sender.focus()
        End If

    End Sub
    ''' <summary>
    ''' UpLow works through m_strSender: the trimmed, lowercased text goes in and the converted
    ''' result is read back. The pull address is rebuilt on every leave, converted or not.
    ''' </summary>
    Private Sub DebtorTabAddress1_Leave(sender As Object, e As EventArgs) Handles _
            txtD_Address1.Leave, txtD_City1.Leave

        If chkUpLowD1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
        PopDebtorPullAddress()

    End Sub
    ''' <summary>
    ''' Same UpLow conversion for debtor 2, switched by chkUpLowD2, followed by the shared
    ''' pull-address rebuild.
    ''' </summary>
    Private Sub DebtorTabAddress2_Leave(sender As Object, e As EventArgs) Handles _
            txtD_ADDRESS2.Leave, txtD_CITY2.Leave

        If chkUpLowD2.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
        PopDebtorPullAddress()

    End Sub
    ''' <summary>
    ''' The state is always uppercased, independent of the up/low checkbox, before the pull address
    ''' is rebuilt.
    ''' </summary>
    Private Sub TxtD_State1_Leave(sender As Object, e As EventArgs) Handles txtD_State1.Leave

        sender.text = UCase(sender.text)
        PopDebtorPullAddress()

    End Sub
End Class
