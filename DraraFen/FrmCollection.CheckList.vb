Imports System.Data.OleDb

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a query joining Debtors to DebtorIndex on both OnlineID and IdNumber, and DebtorIndex
    ''' to Judgment on OnlineID and AccountNumber. It filters by the chosen status radio button,
    ''' runs the query through ReadData and fills CheckedListBox1 with one fixed-width text line per
    ''' account.
    ''' </summary>
    Private Sub PopCheckList()
        'populate check list box
        CheckedListBox1.Items.Clear()

        Dim strSQL As String

        strSQL = "SELECT Judgment.AccountNumber, Judgment.JC_Agreement_Name, Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME"
        strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
        strSQL = strSQL & " AND (Debtors.IdNumber = DebtorIndex.IdNumber)) INNER JOIN Judgment ON (DebtorIndex.OnlineID = Judgment.OnlineID)"
        strSQL = strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)"

        ' Each status branch opens the WHERE clause, and every clause appended after these
        ' branches starts with AND, so those clauses depend on one of these branches having run.
        ' In this branch a NULL Satisfied, Closed or Purged value counts as not set.
        If rdoAllStatus.Checked = True Then
            strSQL = strSQL & " WHERE (Judgment.Satisfied = FALSE OR Judgment.Satisfied IS NULL)"
            strSQL = strSQL & " AND (Judgment.Closed = FALSE OR Judgment.Closed IS NULL)"
            strSQL = strSQL & " AND (Judgment.Purged = FALSE OR Judgment.Purged IS NULL)"
        End If

        ' With no sub-status picked, the query filters on the Collection flag and accepts a blank,
        ' NULL or matching sub-status. Picking a sub-status in the next branch replaces the flag
        ' test with an exact sub-status match.
        If rdoCollections.Checked = True And cboSubStatusC.Text = "" Then
            strSQL = strSQL & " WHERE judgment.Collection = True"
            strSQL = strSQL & " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Collection')"
        End If
        ' String comparison with > "" is true for any non-empty text. Single quotes are doubled so
        ' the value stays inside its SQL literal.
        If rdoCollections.Checked = True And cboSubStatusC.Text > "" Then
            strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusC.Text, "'", "''") & "'"
        End If

        If rdoJudgments.Checked = True And cboSubStatusJ.Text = "" Then
            strSQL = strSQL & " WHERE judgment.Judgment = True"
            strSQL = strSQL & " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Judgment')"
        End If
        If rdoJudgments.Checked = True And cboSubStatusJ.Text > "" Then
            strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusJ.Text, "'", "''") & "'"
        End If

        If rdoSolicitations.Checked = True And cboSubStatusS.Text = "" Then
            strSQL = strSQL & " WHERE judgment.Solicitation = True"
            strSQL = strSQL & " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Solicitation')"
        End If
        If rdoSolicitations.Checked = True And cboSubStatusS.Text > "" Then
            strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusS.Text, "'", "''") & "'"
        End If

        ' My Accounts matches the current user's ID for the selected database. Select matches the
        ' trimmed name chosen in lstWhoAssigned.
        If rdoMyAccounts.Checked = True Then
            strSQL = strSQL & " AND judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
        End If
        If rdoSelect.Checked = True Then
            strSQL = strSQL & " AND judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
        End If
        If lblAccountStatus.Text > "" Then
            strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
        End If
        ' Results are limited to the current OnlineID. Rows flagged NeedDelete in either table are
        ' left out, and NULL is treated as not flagged.
        strSQL = strSQL & " AND judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
        strSQL = strSQL & " ORDER BY Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME;"

        ' ReadData reads the query from m_strSQL, and m_strWhichRead selects which result table it
        ' fills; its rows are then read from m_recSelect1. The line number is captured from a
        ' StackFrame built with file info, so it is 0 when no debug symbols are available.
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            Dim aLong As Long
            Dim aString As String
            Dim bString As String
            Dim cString As String
            Dim dString As String
            Dim eString As String

            For aLong = 0 To m_recSelect1.Rows.Count - 1
                'status bar
                m_shoStatusBar2 = m_shoStatusBar2 + 1
                ' The progress bar wraps to 0 once it passes m_shoBarMax2, so it cycles as
                ' activity feedback rather than showing a percentage. DoEvents keeps the form
                ' repainting during long loads.
                If m_shoStatusBar2 > m_shoBarMax2 Then
                    m_shoStatusBar2 = 0
                End If
                ProgressBar2.Value = m_shoStatusBar2
                ProgressBar2.Refresh()
                System.Windows.Forms.Application.DoEvents()

                aString = Trim(m_recSelect1.Rows(CInt(aLong)).Item("AccountNumber").ToString)
                bString = Trim(m_recSelect1.Rows(CInt(aLong)).Item("D_LAST_NAME").ToString)
                cString = Trim(m_recSelect1.Rows(CInt(aLong)).Item("D_FIRST_NAME").ToString)
                dString = Trim(m_recSelect1.Rows(CInt(aLong)).Item("JC_Agreement_Name").ToString)
                ' The display text is "LAST, FIRST" padded to 40 characters, then a space and the
                ' agreement name. Cutting at 81 characters keeps at most 40 characters of that
                ' name. " #" and the account number go last, so the account number always follows
                ' the final "#", which CmdPopSelectAccounts_Click relies on.
                eString = bString
                If cString > "" Then eString = eString & ", " & cString
                eString = eString & Space(40)
                eString = Microsoft.VisualBasic.Left(eString, 40) & " " & dString & Space(50)
                eString = Microsoft.VisualBasic.Left(eString, 81) & " #" & aString
                CheckedListBox1.Items.Add(eString)
            Next
        End If

    End Sub

    ''' <summary>
    ''' This handler disables the form's inputs and empties Contact1. It then copies each checked
    ''' item's account number into lstAccounts and Contact1, skipping duplicates. Finally it either
    ''' restores the inputs when nothing was added or closes the form.
    ''' </summary>
    Private Sub CmdPopSelectAccounts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPopSelectAccounts.Click
        'set status bar to zero
        Dim aLong As Long
        Dim bLong As Long
        Dim aString As String
        Dim cString As String
        Dim dLang As Long
        Dim bolFound As Boolean
        Dim shoAdded As Short
        Dim shoAddedTest As Short

        aLong = CheckedListBox1.Items.Count

        m_shoBarMax = 100
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Panel3.BringToFront()
        Panel3.Visible = True
        System.Windows.Forms.Application.DoEvents()

        cmdExit.Enabled = False
        CmdManualDialer.Enabled = False
        cmdPopSelectAccounts.Enabled = False
        cmdResetList1.Enabled = False
        cmdResetList2.Enabled = False
        cmdResetList3.Enabled = False
        lstStates.Enabled = False
        lstNameList.Enabled = False
        Panel5.Enabled = False
        Panel2.Enabled = False
        Panel6.Enabled = False
        Panel7.Enabled = False
        ChkSkipC1.Enabled = False
        ChkSkipC2.Enabled = False
        ChkSkipC3.Enabled = False
        ChkSkipC4.Enabled = False
        ChkSkipC5.Enabled = False
        ChkSkipC6.Enabled = False
        ChkSkipC7.Enabled = False
        ChkSkipC8.Enabled = False
        ChkSkipC9.Enabled = False
        CheckedListBox1.Enabled = False

        'delete from contact later add!
        aString = "DELETE Contact1.* FROM Contact1;"
        ' A closed or broken connection is reopened. If it still is not open, the handler exits
        ' without running the statement.
        If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
            GetConnection7A()
            If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
        End If
        ' Clearing Contact1 first means the table holds only the accounts chosen in this pass.
        m_command7A.CommandText = aString : m_command7A.ExecuteNonQuery()

        lstAccounts.Items.Clear()

        'status bar
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        System.Windows.Forms.Application.DoEvents()

        For bLong = 0 To aLong - 1
            'status bar
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            Label57.Text = "Checking:  " & bLong + 1 & " OF " & aLong
            System.Windows.Forms.Application.DoEvents()

            bolFound = CheckedListBox1.GetItemChecked(CInt(bLong))

            If bolFound = True Then

                cString = CStr(CheckedListBox1.Items(CInt(bLong)))

                ' Each pass drops everything up to and including the first "#", so the loop ends
                ' with the text after the last "#". For example, "DOE, JO ... AGR #12345" becomes
                ' "12345". An item without "#" passes through unchanged, because InStr returns 0
                ' and Right then keeps the whole string.
                Do
                    cString = Microsoft.VisualBasic.Right(cString, Len(cString) - InStr(cString, "#"))
                Loop Until InStr(cString, "#") = 0

                'Check For Dupe Account Number
                shoAddedTest = 0
                ' This is a linear scan of the accounts already added. It stops at the first match
                ' or after the last entry, so the same account number is inserted only once.
                If lstAccounts.Items.Count > 0 Then
                    dLang = 0
                    Do
                        dLang = dLang + 1
                        If cString = lstAccounts.Items(CInt(dLang - 1)) Then shoAddedTest = 1
                    Loop Until shoAddedTest = 1 Or dLang = lstAccounts.Items.Count
                End If

                If shoAddedTest = 0 Then

                    'add to list
                    lstAccounts.Items.Add(cString)

                    'add to contact table
                    aString = "INSERT INTO Contact1 ("
                    ' Each Contact1 row stores the account number, the database index as numeric
                    ' text, and the OnlineID of the selected database.
                    aString = aString & "ACCOUNTNO, strDatabase, OnlineID"
                    aString = aString & ") VALUES ("
                    aString = aString & "'" & Replace(cString, "'", "''") & "'"
                    aString = aString & ", '" & Trim(CStr(CInt(p_shoDataBase))) & "'"
                    aString = aString & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    aString = aString & ");"
                    If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
                        GetConnection7A()
                        If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
                    End If
                    m_command7A.CommandText = aString : m_command7A.ExecuteNonQuery()
                    ' shoAdded starts at 0 and becomes 1 after the first successful insert. It
                    ' decides which exit path below is taken.
                    shoAdded = 1

                End If

            End If

        Next

        ' With nothing inserted, the inputs disabled above are re-enabled. Panel2 is re-enabled
        ' only when p_shoQuickCollectSelect is 1 for the current database.
        If shoAdded = 0 Then
            MsgBox("There are no accounts selected!", MsgBoxStyle.Critical)
            Panel3.Visible = False
            cmdExit.Enabled = True
            cmdResetList1.Enabled = True
            cmdResetList2.Enabled = True
            cmdResetList3.Enabled = True
            CmdManualDialer.Enabled = True
            cmdPopSelectAccounts.Enabled = True
            lstStates.Enabled = True
            lstNameList.Enabled = True
            Panel5.Enabled = True
            If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then Panel2.Enabled = True
            Panel6.Enabled = True
            Panel7.Enabled = True
            ChkSkipC1.Enabled = True
            ChkSkipC2.Enabled = True
            ChkSkipC3.Enabled = True
            ChkSkipC4.Enabled = True
            ChkSkipC5.Enabled = True
            ChkSkipC6.Enabled = True
            ChkSkipC7.Enabled = True
            ChkSkipC8.Enabled = True
            ChkSkipC9.Enabled = True
            CheckedListBox1.Enabled = True
        Else
            ' Setting m_shoWhereToGo to 1 before closing marks this exit as a completed selection.
            ' The cancel link marks its exit through m_shoCancel instead.
            m_shoWhereToGo = 1
            Panel3.SendToBack()
            Panel3.Visible = False
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes the form with m_shoCancel set to 1. Contact1 and lstAccounts are left untouched by
    ''' this handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        m_shoCancel = 1

        Me.Close()
    End Sub
End Class
