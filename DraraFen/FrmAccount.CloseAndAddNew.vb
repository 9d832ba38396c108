' Handles leaving the account form and starting fresh creditor or debtor entries. DoOnClose writes
' the account's sub-status, rebuilds its DranoRenRI rows, and then picks the next form from
' p_shoAdminAdmin, m_shoWhereToGo and p_strFromScreen. CmdCancel_Click clears the WhoOpened marks
' on unlocked records, sets m_shoWhereToGo to 1 and closes the form. The add-new handlers offer to
' save pending edits, then clear and enable a slot. Every statement is built in the shared
' m_strSQL field, so each one must be passed to WriteData, WriteOnline or ReadData before the next
' one is built.
Imports Microsoft.Office.Interop

Imports Microsoft.Win32

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Routing code read by DoOnClose: 0 goes to the menu, 2 to FrmAccountRestart, 99 skips all
    ''' from-screen routing, and any other value routes by p_strFromScreen.
    ''' </summary>
    Dim m_shoWhereToGo As Short
    ''' <summary>
    ''' Change flags are 1 when a section has unsaved edits; the add-new and new-creditor paths use
    ''' them to decide whether to offer a save.
    ''' </summary>
    Dim m_shoDebtor1Changed As Short
    Dim m_shoDebtor2Changed As Short
    Dim m_shoCreditor1Changed As Short
    Dim m_shoDebtor1LettersChanged As Short
    Dim m_shoDebtor2LettersChanged As Short
    Dim m_shoJudgmentChanged As Short
    Dim m_strDebtor1ID As String
    Dim m_strDebtor2ID As String
    Dim m_strCreditor1ID As String
    ''' <summary>
    ''' Lock flags: 0 lets this form write that record and clear its WhoOpened mark, and any other
    ''' value skips those writes.
    ''' </summary>
    Dim m_shoIsLockedC1 As Short
    Dim m_shoIsLockedD1 As Short
    Dim m_shoIsLockedD2 As Short
    Dim m_shoIsLockedJ As Short
    Dim m_shoIsRemove As Short
    Dim m_strSQL As String
    Dim m_strNewIDNumber As String
    Dim m_shoDebtor1New As Short
    Dim m_shoDebtor2New As Short

    ''' <summary>
    ''' Set to the source line number just before each write or read.
    ''' </summary>
    Dim m_strErrorLine As String
    Dim m_strWhichRead As String

    Private Sub DoOnClose()

        ' A locked judgment skips the sub-status update and the DranoRenRI refresh, but routing
        ' below still runs.
        If m_shoIsLockedJ = 0 Then
            m_strSQL = "UPDATE Payment1 SET AccountSubStatus = '" & lblHeader.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & lblAccountNumber.Text & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()

            Dim shoUser As Short
            Dim strWhichTable As String = "Payment1"
            Dim strRecordID As String = lblAccountNumber.Text

            ' Only untagged rows are removed, so tagged rows for this account survive and the loop
            ' below adds a new row beside them.
            m_strSQL = "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()

            ' One row per online user for this database, from 1 to p_shoOnlineUsers; with a count
            ' of 0 the loop adds nothing.
            For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strRecordID & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
            Next
        End If

        ' Leaving from these screens with m_shoWhereToGo at 0 returns at once, so p_shoIsNew is
        ' not reset and no connections are closed.
        If p_strFromScreen = "collectionmenu" Or p_strFromScreen = "phonedialer" Then 'EPO-56
            If m_shoWhereToGo = 0 Then Exit Sub
        End If
        p_shoIsNew = 0
        ' The admin path wins over m_shoWhereToGo and p_strFromScreen.
        If p_shoAdminAdmin > 0 Then
            p_strFromScreen = "debtform"
            CloseConnections()
            FrmAdmin.Show()
            Exit Sub
        End If

        ' With 99, or with a from-screen that matches none of the tests below, control falls
        ' through to the final block, which also disposes the connections and shows the menu.
        If m_shoWhereToGo <> 99 Then

            If m_shoWhereToGo = 0 Then
                CloseConnections()
                FrmMenu.Show()
                Exit Sub
            End If

            If m_shoWhereToGo = 2 Then
                CloseConnections()
                FrmAccountRestart.Show()
                Exit Sub
            End If

            If p_strFromScreen = "debtor" Or p_strFromScreen = "todolistdebtor" Or p_strFromScreen = "todolistpossgarnishments" Then 'EPO-56
                ' Each branch sets p_strFromScreen to "debtform" before showing the target form.
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmDebtor.Show()
                Exit Sub
            End If
            If p_strFromScreen = "creditor" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmCreditor.Show()
                Exit Sub
            End If
            If p_strFromScreen = "payments" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmPayments.Show()
                Exit Sub
            End If

            If InStr(p_strFromScreen, "todolist") > 0 Then
                p_strFromScreen = "debtform"
                Cursor.Current = Cursors.WaitCursor
                FrmToDoList.txtPopChange.Text = ""
                CloseConnections()
                FrmToDoList.Show()
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            If p_strFromScreen = "owedcreditors" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmOwedCreditors.Show()
                Exit Sub
            End If

            If p_strFromScreen = "maintenance" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmMaintenance.Show()
                Exit Sub
            End If
            If p_strFromScreen = "wip" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmWIP.Show()
                Exit Sub
            End If
            If p_strFromScreen = "manualphonedialer" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmPhoneDialer.Show()
                Exit Sub
            End If
            If p_strFromScreen = "collection" Then
                p_strFromScreen = "debtform"
                CloseConnections()
                FrmCollection.Show()
                Exit Sub
            End If

        End If

        FrmAdmin.Close()

        p_strFromScreen = "debtform"
        CloseConnections()
        DisposeConnections()
        FrmMenu.Show()


    End Sub

    Private Sub CmdAddNewCreditor1_Click(sender As System.Object, e As System.EventArgs) Handles cmdAddNewCreditor1.Click
        EnableCreditor1()
        NewCreditor1()
    End Sub

    ''' <summary>
    ''' Ends the current creditor 1 entry and leaves the section empty, so the judgment no longer
    ''' has a creditor ID and is marked changed.
    ''' </summary>
    Private Sub NewCreditor1()

        Dim shoTest As Short

        ' With unsaved edits the user may save; answering No discards them, and the IsLead update
        ' in the Else branch is skipped either way.
        If m_shoCreditor1Changed = 1 Then
            Dim strJQ As String
            Dim strJB As String

            strJQ = "Do you want to save changes to the Creditor 1?"
            strJB = "Save Changes First?"

            shoTest = MsgBox(strJQ, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strJB)

            ' YES
            If shoTest = vbYes Then
                CheckCreditor1()
                SaveCreditor1()
            End If

        Else
            ' Set Creditors to is not lead
            If m_strCreditor1ID > "" Then
                ' Looks for other accounts that use this creditor; the rows come back in
                ' m_recSelectA.
                m_strSQL = "SELECT AccountNumber FROM Judgment"
                m_strSQL = m_strSQL & " WHERE CreditorID = '" & m_strCreditor1ID & "'"
                m_strSQL = m_strSQL & " AND AccountNumber <> '" & m_strAccountNumber & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "A"
                ReadData()

                Dim shoIsLead As Boolean = False
                ' IsLead becomes True only when no other account uses the creditor. If one other
                ' account does, it stays False.
                If m_recSelectA.Rows.Count = 0 Then
                    shoIsLead = True
                End If

                ' Update Creditors
                m_strSQL = "UPDATE Creditors SET"
                ' The Boolean is concatenated as the text True or False.
                m_strSQL = m_strSQL & " IsLead = " & shoIsLead
                m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
                m_strSQL = m_strSQL & " WHERE idnumber = '" & m_strCreditor1ID & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                ' The IsLead statement is built either way but written only when creditor 1 is not
                ' locked.
                If m_shoIsLockedC1 = 0 Then
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()

                    Dim shoUser As Short
                    Dim strWhichTable As String = "Creditors"
                    Dim strRecordID As String = m_strCreditor1ID

                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()

                    For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strRecordID & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next
                End If


            End If
        End If

        ClearCreditor1()
        TabCreditor.Text = "  Creditors  "

        m_shoCreditor1Changed = 0
        txtJudgmentCreditor1ID.Text = ""
        ' Focus is not moved while a removal is in progress.
        If m_shoIsRemove = 0 Then
            txtC_CreditorsIDName1.Focus()
        End If

        ' Payments are updated after the creditor is cleared, so they no longer see the old
        ' creditor.
        UpdatePayments()
        m_shoJudgmentChanged = 1

    End Sub

    ''' <summary>
    ''' Alternates between the two debtor slots: m_shoLastPop 0 or 2 fills debtor 1 and sets it to
    ''' 1, and 1 fills debtor 2 and sets it to 2. Any other value only draws an ID and leaves the
    ''' buttons disabled.
    ''' </summary>
    Private Sub CmdAddNewDebtor_Click(sender As System.Object, e As System.EventArgs) Handles CmdAddNew.Click

        Dim shoTest As Short

        cboActiveDebtor.Enabled = False
        cboInActiveDebtor.Enabled = False
        CmdAddNew.Enabled = False

        ' Sets m_strNewIDNumber, which the chosen slot then takes as its ID.
        NewIDNumber()

        If m_shoLastPop = 0 Or m_shoLastPop = 2 Then
            If m_shoDebtor1Changed = 1 Or m_shoDebtor1LettersChanged = 1 Then
                ' The flags are cleared before the prompt, so answering No drops the edits without
                ' another prompt later.
                m_shoDebtor1Changed = 0
                m_shoDebtor1LettersChanged = 0
                Dim strJQ As String
                Dim strJB As String

                strJQ = "Do you want to save changes to " & TabDebtor1.Text & "?"
                strJB = "Save Changes First?"

                shoTest = MsgBox(strJQ, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strJB)

                If shoTest = vbYes Then
                    CheckDebtor1()
                    SaveDebtor1()
                    SaveDebtor1Letters()
                End If
            End If
            m_shoLastPop = 1
            ClearDebtor1()
            ClearDebtor1Letters()
            EnableDebtor1()
            MarkDebtor1Searches()
            EnableDebtor1Letters()
            m_strDebtor1ID = m_strNewIDNumber
            txtIdNumber1.Text = m_strNewIDNumber

            m_shoDebtor1Changed = 0
            m_shoDebtor1LettersChanged = 0
            ' Marks the slot as a new debtor rather than a loaded one.
            m_shoDebtor1New = 1
            TbcMain.SelectTab(1)

        Else
            If m_shoLastPop = 1 Then
                If m_shoDebtor2Changed = 1 Or m_shoDebtor2LettersChanged = 1 Then
                    m_shoDebtor2Changed = 0
                    m_shoDebtor2LettersChanged = 0

                    Dim strJQ As String
                    Dim strJB As String

                    strJQ = "Do you want to save changes to " & TabDebtor2.Text & "?"
                    strJB = "Save Changes First?"

                    shoTest = MsgBox(strJQ, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strJB)

                    If shoTest = vbYes Then
                        CheckDebtor2()
                        SaveDebtor2()
                        SaveDebtor2Letters()
                    End If
                End If
                m_shoLastPop = 2

                ClearDebtor2()
                ClearDebtor2Letters()
                EnableDebtor2()
                MarkDebtor2Searches()
                EnableDebtor2Letters()
                m_strDebtor2ID = m_strNewIDNumber
                txtIdNumber2.Text = m_strNewIDNumber

                m_shoDebtor2Changed = 0
                m_shoDebtor2LettersChanged = 0

                m_shoDebtor2New = 1
                TbcMain.SelectTab(2)

            End If
        End If

    End Sub
    ''' <summary>
    ''' When cmdNext is visible, the account is saved without asking; otherwise the user must
    ''' confirm leaving without saving, and No is the default button.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancel.Click

        Dim shoTest As Short

        If cmdNext.Visible Then
            SaveAll()
        End If

        CmdSave.Enabled = False
        CmdCancel.Enabled = False
        cmdViewUsers.Enabled = False

        If cmdNext.Visible = False Then
            Dim strJQ As String
            Dim strJB As String

            strJQ = "Are you sure you want to exit without saving any changes that you may have made? (Payments and Attached Doc are already saved!)"
            strJB = "Save Changes First?"

            shoTest = MsgBox(strJQ, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, strJB)
            ' Declining restores the buttons, with Save enabled only if the judgment is not
            ' locked, and leaves the form open.
            If shoTest = vbNo Then
                If m_shoIsLockedJ = 0 Then
                    CmdSave.Enabled = True
                End If
                CmdCancel.Enabled = True
                cmdViewUsers.Enabled = True
                Exit Sub
            End If
        End If

        ' Clears WhoOpened only on records this form did not find locked, so a mark held by
        ' someone else is left alone.
        If m_shoIsLockedJ = 0 Then
            m_strSQL = "UPDATE Judgment SET WhoOpened = ''"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteOnline()
        End If
        ' And evaluates both sides; an empty creditor ID skips the statement.
        If m_shoIsLockedC1 = 0 And m_strCreditor1ID > "" Then
            m_strSQL = "UPDATE Creditors SET WhoOpened = ''"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & m_strCreditor1ID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteOnline()
        End If
        If m_shoIsLockedD1 = 0 And m_strDebtor1ID > "" Then
            m_strSQL = "UPDATE Debtors SET WhoOpened = ''"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & m_strDebtor1ID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteOnline()
        End If
        If m_shoIsLockedD2 = 0 And m_strDebtor2ID > "" Then
            m_strSQL = "UPDATE Debtors SET WhoOpened = ''"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & m_strDebtor2ID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteOnline()
        End If

        ' A value of 1 is neither 0, 2 nor 99, so DoOnClose routes by p_strFromScreen.
        m_shoWhereToGo = 1

        Me.Close()

    End Sub

End Class
