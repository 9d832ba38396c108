' Loads a collection account into the form after it is shown, and records the viewing session in
' DBHistory. DoOnShown clears payment tags and loads the judgment. If the account exists, it fills
' the debtor, creditor, letter and garnishment lists and hands off to DoOnShownFinish, which
' resets the change flags, loads up to two debtors, shows the remaining percentage and inserts a
' history row stamped with m_dteDateIn. FormClosed later finds that row by the same DateIn text to
' write DateOut, then shows the next form. Queries pass through m_strSQL, m_strWhichRead and
' m_strErrorLine into ReadData, WriteData and WriteOnline, and read results come back in the
' m_recSelect tables.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' m_shoSkipPaymentUpdate and m_shoOnShow stay at 1 for the whole load and are cleared in
    ''' DoOnShownFinish. Loaders that fire events while controls are filled can therefore tell a
    ''' load from a user edit.
    ''' </summary>
    Private Sub DoOnShown()
        m_shoSkipPaymentUpdate = 1
        m_shoOnShow = 1
        If p_shoBrisanixSeeLine = 1 Then
            ' When p_shoBrisanixSeeLine is 1, each checkpoint writes the position reached in this
            ' source file to the panel label. DoEvents repaints the label in the middle of the
            ' long, blocking load.
            LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        DisableButtons()
        Cursor.Current = Cursors.WaitCursor
        ' m_shoWhereToGo decides the form shown after close: 99 marks an invalid account, and the
        ' close handler opens FrmAccountRestart only for 2.
        m_shoWhereToGo = 0
        cmdPopRestore.Visible = False
        lblRestore.Visible = True
        ' The restore button replaces the label only when both per-database flags are 1; any other
        ' combination leaves the label showing.
        If m_shoUseLO(p_shoDataBase) = 1 And p_shoAccRestoreRecords(p_shoDataBase) = 1 Then
            lblRestore.Visible = False
            cmdPopRestore.Visible = True
        End If
        ' The plaintiff and defendant name and address combos are emptied so that items from an
        ' earlier load do not remain.
        cboPNameLine1.Items.Clear()
        cboPNameLine2.Items.Clear()
        cboPNameLine3.Items.Clear()
        cboPlain1Address.Items.Clear()
        cboPlain2Address.Items.Clear()
        cboPlain3Address.Items.Clear()
        cboDNameLine1.Items.Clear()
        cboDNameLine2.Items.Clear()
        cboDNameLine3.Items.Clear()
        cboDef1Address.Items.Clear()
        cboDef2Address.Items.Clear()
        cboDef3Address.Items.Clear()
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Clears the Tagged mark on every Payment2 row of this account and online ID before the
        ' payments are loaded.
        Dim strCriteria As String = "UPDATE Payment2 SET Tagged = ''"
        strCriteria = strCriteria & " WHERE AccountNumber = '" & _
            m_strAccountNumber & "'"
        strCriteria = strCriteria & " AND OnlineID = '" & _
            p_strOnlineID(p_shoDataBase) & "';"
        ' Before each database call the current source position is stored in m_strErrorLine, and
        ' the SQL text is stored in m_strSQL for the data routine to run.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strCriteria
        WriteData()
        ' m_shoNoAccount is reset here and tested right after PopulateJudgment, so a value of 1
        ' there comes from the judgment load.
        m_shoNoAccount = 0
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        PopulateJudgment()
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        Dim shoAddFound As Int16
        Dim lngRecCount As Int64
        Dim lngRowCount As Int64
        Dim strName As String
        Dim strFirstName As String
        Dim strID As String
        Dim shoDebtPool As Int16
        ' On an unknown account the form closes without running DoOnShownFinish, so the buttons
        ' stay disabled and no history row is inserted.
        If m_shoNoAccount = 1 Then
            MsgBox("Error! " & m_strAccountNumber & " is not a valid AccountNumber")
            m_shoWhereToGo = 99
            Me.Close()
        Else
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopulateMotionList()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' When m_shoQuickCollect is not 0, the debtor, creditor and letter lookups are skipped
            ' and their lists are not cleared.
            If m_shoQuickCollect = 0 Then
                cboActiveDebtor.Items.Clear()
                cboInActiveDebtor.Items.Clear()
                ' Lists distinct debtors tied to any judgment through DebtorIndex within the same
                ' online ID, across every account, and drops rows flagged NeedDelete in either
                ' Debtors or DebtorIndex.
                strCriteria = "SELECT DISTINCT Debtors.d_last_name, Debtors.d_first_name, Debtors.idnumber,"
                strCriteria = strCriteria & " Debtors.active_debtor"
                strCriteria = strCriteria & " FROM (Debtors INNER JOIN DebtorIndex ON"
                strCriteria = strCriteria & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strCriteria = strCriteria & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                strCriteria = strCriteria & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                strCriteria = strCriteria & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                strCriteria = strCriteria & " Judgment.OnlineID)"
                ' shoDebtPool is a local that starts at 0, and the WHERE clause added after this
                ' block always applies.
                If shoDebtPool = 1 Then
                    strCriteria = strCriteria & " WHERE (judgment.DebtPool = '" & _
                        p_strDebtPool(p_shoDataBase, 1) & "'"
                    If p_shoDebtPool(p_shoDataBase) > 1 Then
                        For lngRowCount = 2 To p_shoDebtPool(p_shoDataBase)
                            strCriteria = strCriteria & " OR judgment.DebtPool = '" & _
                                p_strDebtPool(p_shoDataBase, lngRowCount) & "'"
                        Next lngRowCount
                    End If
                    strCriteria = strCriteria & ")"
                    If p_shoDataBase > 1 Then
                        strCriteria = strCriteria & " AND debtors.OnlineID = '" & _
                            p_strOnlineID(p_shoDataBase) & "';"
                    End If
                End If
                strCriteria = strCriteria & " WHERE debtors.OnlineID = '" & _
                    p_strOnlineID(p_shoDataBase) & "'"
                strCriteria = strCriteria & " AND (debtors.NeedDelete = FALSE OR debtors.NeedDelete IS NULL)"
                strCriteria = strCriteria & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL);"
                m_strSQL = strCriteria
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "E"
                ReadData()
                If p_shoBrisanixSeeLine = 1 Then
                    LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Application.DoEvents()
                End If
                ' Each item is built as the display name, 100 spaces, "#" and the id. For example,
                ' Smith, Ann and id 42 give "Smith, Ann" + 100 spaces + "#42", and later code
                ' recovers the id from the text after the last "#".
                If m_recSelectE.Rows.Count > 0 Then
                    For lngRecCount = 0 To (m_recSelectE.Rows.Count - 1)
                        strName = Trim(m_recSelectE.Rows(lngRecCount).Item("D_last_NAME").ToString())
                        strFirstName = Trim(m_recSelectE.Rows(lngRecCount).Item("d_first_name").ToString())
                        strID = Trim(m_recSelectE.Rows(lngRecCount).Item("idnumber").ToString())
                        ' Rows with an empty last name are skipped, even when a first name is
                        ' present. The first name is added after a comma only when it is not
                        ' empty.
                        If strName > "" Then
                            If strFirstName > "" Then
                                strName = strName & ", " & strFirstName
                            End If
                            strName = strName & Space(100) & "#" & strID
                            ' A debtor defaults to the inactive list (2) and moves to the active
                            ' list (1) only when active_debtor reads "TRUE" in any case, so False
                            ' and null values both end up inactive.
                            shoAddFound = 2
                            strFirstName = Trim(m_recSelectE.Rows(lngRecCount). _
                                Item("active_debtor").ToString())
                            If UCase(strFirstName) = "TRUE" Then
                                shoAddFound = 1
                            End If
                            If shoAddFound = 1 Then
                                cboActiveDebtor.Items.Add(strName)
                            End If
                            If shoAddFound = 2 Then
                                cboInActiveDebtor.Items.Add(strName)
                            End If
                        End If
                    Next
                End If
                If p_shoBrisanixSeeLine = 1 Then
                    LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Application.DoEvents()
                End If
                ' Orphan debtors go straight into the inactive list whatever their active flag is,
                ' and only when both the id and the last name are present.
                strCriteria = "SELECT D_last_NAME, D_FIRST_NAME, idnumber"
                strCriteria = strCriteria & " FROM Debtors WHERE IsOrphan = True"
                strCriteria = strCriteria & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strCriteria = strCriteria & " And OnlineID = '" & _
                    p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strCriteria
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "E"
                ReadData()
                If m_recSelectE.Rows.Count > 0 Then
                    For lngRecCount = 0 To (m_recSelectE.Rows.Count - 1)
                        strName = Trim(m_recSelectE.Rows(lngRecCount).Item("D_last_NAME").ToString())
                        strFirstName = Trim(m_recSelectE.Rows(lngRecCount).Item("d_first_name").ToString())
                        strID = Trim(m_recSelectE.Rows(lngRecCount). _
                            Item("idnumber").ToString())
                        If strID > "" Then
                            If strName > "" Then
                                If strFirstName > "" Then
                                    strName = strName & ", " & strFirstName
                                End If
                                strName = strName & Space(100) & "#" & strID
                                cboInActiveDebtor.Items.Add(strName)
                            End If
                        End If
                    Next
                End If
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' Creditor 1 is disabled first, then enabled and filled only when m_strCreditor1ID
            ' already holds an id at this point.
            TabCreditor.Text = "  Creditors  "
            DisableCreditor1()
            If m_strCreditor1ID > "" Then
                EnableCreditor1()
                PopulateCreditor1()
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopulateCreditorsPaid()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopulateCreditor2()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopGarnishmentList()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopulateDebtorList()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            If m_shoQuickCollect = 0 Then
                cboActiveCreditor1.Items.Clear()
                cboActiveCreditor2.Items.Clear()
                cboInActiveCreditor1.Items.Clear()
                cboInActiveCreditor2.Items.Clear()
                ' Every creditor goes into both the creditor 1 and creditor 2 combos, split into
                ' active and inactive by the text of active_creditor in the same way as debtors.
                strCriteria = "SELECT DISTINCT C_CreditorsIDName, idnumber, active_creditor"
                strCriteria = strCriteria & " FROM Creditors"
                strCriteria = strCriteria & " WHERE OnlineID = '" & _
                    p_strOnlineID(p_shoDataBase) & "'"
                strCriteria = strCriteria & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
                m_strSQL = strCriteria
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "C"
                ReadData()
                If m_recSelectC.Rows.Count > 0 Then
                    For lngRecCount = 0 To (m_recSelectC.Rows.Count - 1)
                        ' Creditor names are not checked for empty text, unlike the debtor names
                        ' above.
                        strName = Trim(m_recSelectC.Rows(lngRecCount).Item("C_CreditorsIDName").ToString())
                        strID = Trim(m_recSelectC.Rows(lngRecCount).Item("idnumber").ToString())
                        strName = strName & Space(100) & "#" & strID
                        shoAddFound = 2
                        strID = Trim(m_recSelectC.Rows(lngRecCount).Item("active_creditor").ToString())
                        If UCase(strID) = "TRUE" Then
                            shoAddFound = 1
                        End If
                        If shoAddFound = 1 Then
                            cboActiveCreditor1.Items.Add(strName)
                            cboActiveCreditor2.Items.Add(strName)
                        End If
                        If shoAddFound = 2 Then
                            cboInActiveCreditor1.Items.Add(strName)
                            cboInActiveCreditor2.Items.Add(strName)
                        End If
                    Next
                End If
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            If m_shoQuickCollect = 0 Then
                lstLetters.Items.Clear()
                ' Takes account-level letters that are not deleted and that are either shared
                ' (PrivateCompanyID empty or null) or private to p_strCompanyID. Each item carries
                ' its LetterPath after the "#".
                strCriteria = "SELECT LetterName, LetterPath FROM NonScheduledLetters"
                strCriteria = strCriteria & " WHERE Account = TRUE AND (NeedDelete = False or NeedDelete IS NULL)"
                strCriteria = strCriteria & " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL" &
                    " OR PrivateCompanyID = '" & p_strCompanyID & "')"
                strCriteria = strCriteria & " AND OnlineID = '" & _
                    p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strCriteria
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "NS"
                ReadData()
                If m_recSelectNS.Rows.Count > 0 Then
                    For lngRecCount = 0 To (m_recSelectNS.Rows.Count - 1)
                        strName = Trim(m_recSelectNS.Rows(lngRecCount)("LetterName").ToString())
                        strID = Trim(m_recSelectNS.Rows(lngRecCount)("LetterPath").ToString())
                        strName = strName & Space(100) & "#" & strID
                        lstLetters.Items.Add(strName)
                    Next
                End If
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopulateUserDefined()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' The copies box always starts at 1 on load.
            txtCopies.Text = "1"
            ' The garnishment form is filled from the first list entry when one exists; otherwise
            ' the garnishment controls are disabled.
            If lstGarnishmentList.Items.Count > 0 Then
                strID = CStr(lstGarnishmentList.Items(0))
                Do
                    ' Each pass removes everything up to and including the first "#", until none
                    ' is left, so only the text after the last "#" remains. "Wages" + spaces +
                    ' "#17" becomes "17". Text with no "#" passes through whole, because InStr
                    ' gives 0 and Right keeps the full length.
                    strID = Microsoft.VisualBasic.Right(strID, Len(strID) - Microsoft.VisualBasic.InStr(strID, "#"))
                Loop While Microsoft.VisualBasic.InStr(strID, "#") <> 0
                txtGarnishmentID.Text = Trim(strID)
                If p_shoBrisanixSeeLine = 1 Then
                    LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Application.DoEvents()
                End If
                PopulateGarnishment()
                EnableGarnishment()
            Else
                DisableGarnishment()
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "Loading Account ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            PopSubStatus()
            PopulateSolicitationLetters()
            ' PopulatePayment runs while m_shoSkipPaymentUpdate is still 1, and DoOnShownFinish is
            ' reached only on this valid-account path.
            PopulatePayment()
            DoOnShownFinish()
        End If
    End Sub

    ''' <summary>
    ''' Ends a load: it clears the load flags, lets UpdatePayments run as a normal update, and then
    ''' zeroes every change flag so that filling the controls does not count as an edit.
    ''' </summary>
    Private Sub DoOnShownFinish()
        ResetPickers()
        m_shoSkipPaymentUpdate = 0
        m_shoOnShow = 0
        ' m_shoPaymentChanged is cleared both before and after UpdatePayments, so anything that
        ' call marks as changed is reset as well.
        m_shoPaymentChanged = 0
        UpdatePayments()
        m_shoDebtor1Changed = 0
        m_shoDebtor2Changed = 0
        m_shoCreditor1Changed = 0
        m_shoDebtor1LettersChanged = 0
        m_shoDebtor2LettersChanged = 0
        m_shoGarnishmentChanged = 0
        m_shoExpensesChanged = 0
        m_shoJudgmentChanged = 0
        m_shoReviewsRemarksChanged = 0
        m_shoUserDefinedChanged = 0
        m_shoPaymentChanged = 0
        ' For a lead account, creditor 1 is marked as changed even though nothing was edited.
        If m_blnIsLead1 = True Then
            m_shoCreditor1Changed = 1
        End If
        m_shoOnShow = 0
        'Need to set what creditor put into the select list
        'Otherwise it defaults to the select list orig items (was causing problems)
        If txtCreditorsIDName1.Text <> txtC_CreditorsIDName1.Text Then
            txtCreditorsIDName1.Text = txtC_CreditorsIDName1.Text
        End If
        If txtCreditorsIDName1.Text = "" Then
            ' An empty creditor name is shown as "Unassigned Creditor".
            txtCreditorsIDName1.Text = "Unassigned Creditor"
        End If
        ' When the form was opened from the payment form, the tab at index 5 is selected.
        If p_strFromScreen = "paymentform" Then
            TbcMain.SelectTab(5)
        End If
        Dim shoCount As Int16
        Dim lngCount As Int64
        Dim strName As String
        Dim shoCounter As Int16
        ' The first two debtor list entries become debtor 1 and debtor 2. shoCount is 0 for a
        ' single entry and 1 for more, so entries after the second are not loaded here.
        If lstDebtorList.Items.Count > 0 Then
            shoCount = 0
            If lstDebtorList.Items.Count > 1 Then
                shoCount = 1
            End If
            For lngCount = 0 To shoCount
                strName = CStr(lstDebtorList.Items(lngCount))
                Do
                    strName = Microsoft.VisualBasic.Right(strName, Len(strName) - Microsoft.VisualBasic.InStr(strName, "#"))
                Loop While Microsoft.VisualBasic.InStr(strName, "#") <> 0
                If lngCount = 0 Then
                    m_strDebtor1ID = strName
                    ' m_shoLastPop records which debtor slot was populated last. The changed flags
                    ' are reset after each slot because its populate calls can set them.
                    m_shoLastPop = 1
                    PopulateDebtor1()
                    PopulateDebtor1Letters()
                    m_shoDebtor1Changed = 0
                    m_shoDebtor1LettersChanged = 0
                End If
                If lngCount = 1 Then
                    m_strDebtor2ID = strName
                    m_shoLastPop = 2
                    PopulateDebtor2()
                    PopulateDebtor2Letters()
                    m_shoDebtor2Changed = 0
                    m_shoDebtor2LettersChanged = 0
                End If
            Next
        End If
        ' The remainder is 100 minus the first creditor's principal percentage minus each
        ' m_decPercentPrincipal entry scaled by 100. For example, "30" in the box with entries 0.2
        ' and 0.1 gives 30 + 20 + 10 = 60, shown as "Your Percentage: 40%". Val turns non-numeric
        ' box text into 0.
        Dim decPercent As Decimal
        decPercent = CDec(Val(txtPrincipalPerC1.Text))
        If m_shoCPCount > 0 Then
            For shoCounter = 1 To m_shoCPCount
                decPercent = decPercent + m_decPercentPrincipal(shoCounter) * 100
            Next shoCounter
        End If
        decPercent = 100 - decPercent
        lblYourPercent1.Text = "Your Percentage: " & Trim(CStr(decPercent)) & _
            "%"
        ' Account type "S" shows only the solicitation letters tab; every other type shows the two
        ' debtor letter tabs.
        If m_strAccountType = "S" Then
            TabLetters1.Hide()
            TabLetters2.Hide()
            TabSolicitationLetters.Show()
        Else
            TabSolicitationLetters.Hide()
            TabLetters1.Show()
            TabLetters2.Show()
        End If
        ' Loading is done, so the buttons are turned back on and the database connections are
        ' closed.
        Cursor.Current = Cursors.Default
        EnableButtons()
        CloseConnections()
        ' The delete button reads "Remove" when m_shoUseLO is set for the current database.
        If m_shoUseLO(p_shoDataBase) = 1 Then
            cmdDelete1.Text = "Remove"
        Else
            cmdDelete1.Text = "Delete"
        End If
        ' A solicitation account with nobody assigned is given the current user, but only when
        ' p_shoAccChangeAssign allows it.
        If rdoSolicitation.Checked = True And lblWhoAssigned.Text = "" Then
            If p_shoAccChangeAssign(p_shoDataBase) = 1 Then
                lblWhoAssigned.Text = p_strUserID(p_shoDataBase)
            End If
        End If
        ' The entry time is UTC plus one hour while local daylight saving is in effect. For
        ' example, 14:00 UTC becomes 15:00. The delete date is that time plus p_shoDeleteDays
        ' days.
        If p_shoMaster = 0 Then
            Dim dteDeleteDate As Date
            m_dteDateIn = DateAndTime.Now.ToUniversalTime()
            Dim dteNow As Date = DateAndTime.Now
            Dim shoDaylight As Int16 = 0
            If dteNow.IsDaylightSavingTime() Then
                shoDaylight = 1
            End If
            m_dteDateIn = DateAdd(DateInterval.Hour, shoDaylight, m_dteDateIn)
            dteDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, m_dteDateIn)
            Dim stJDAgreementName As String
            stJDAgreementName = txtJDAgreementName.Text
            Dim strAddString As String
            Dim strLetter As String
            ' Each single quote is doubled so the name fits inside a quoted SQL literal; O'Neil
            ' becomes O''Neil. Names without a quote are left as they are.
            If InStr(stJDAgreementName, "'") > 0 Then
                strAddString = ""
                For lngCount = 1 To Len(stJDAgreementName)
                    strLetter = Mid$(stJDAgreementName, lngCount, 1)
                    If strLetter = "'" Then
                        strAddString = strAddString & "'"
                    End If
                    strAddString = strAddString & strLetter
                Next lngCount
                stJDAgreementName = strAddString
            End If
            Dim stSQL As String
            ' DateIn is written with CStr(m_dteDateIn). The close handler matches this row by the
            ' same CStr text, so both places must keep the same conversion.
            stSQL = "INSERT INTO DBHistory (AccountNumber, JD_Agreement_Name," &
                " UserName, AssignedUser, DateIn, DeleteDate, OnlineID" &
                ") VALUES ("
            stSQL = stSQL & "'" & lblAccountNumber.Text & "'"
            stSQL = stSQL & ", '" & stJDAgreementName & "'"
            stSQL = stSQL & ", '" & p_strUserID(p_shoDataBase) & "'"
            stSQL = stSQL & ", '" & lblWhoAssigned.Text & "'"
            stSQL = stSQL & ", '" & CStr(m_dteDateIn) & "'"
            stSQL = stSQL & ", '" & CStr(dteDeleteDate) & "'"
            stSQL = stSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            stSQL = stSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = stSQL
            WriteOnline()
        End If
        ' The loading panel is hidden and TimerLoad is stopped only after the whole load,
        ' including the history insert, has finished.
        Panel8.SendToBack()
        Panel8.Visible = False
        Application.DoEvents()
        TimerLoad.Enabled = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every close. When p_shoMaster is 0 it stamps DateOut on the history row opened in
    ''' DoOnShownFinish, then closes the helper forms and either calls DoOnClose or shows the next
    ''' form.
    ''' </summary>
    Private Sub FrmAccount_FormClosed(sender As Object, e _
        As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        m_strHeaderName = "'rpsresetmain'"
        GetLetterHeader()
        If p_shoMaster = 0 Then
            Dim stSQL As String
            Dim dteDateOut As Date
            dteDateOut = DateAndTime.Now.ToUniversalTime()
            Dim dteNow As Date = DateAndTime.Now
            Dim shoDaylight As Int16 = 0
            If dteNow.IsDaylightSavingTime() Then
                shoDaylight = 1
            End If
            ' DateOut uses the same rule as DateIn: UTC plus one hour during local daylight
            ' saving.
            dteDateOut = DateAdd(DateInterval.Hour, shoDaylight, dteDateOut)
            Dim stJDAgreementName As String
            stJDAgreementName = txtJDAgreementName.Text
            Dim strAddString As String
            Dim lngCount As Int64
            Dim strLetter As String
            ' The agreement name is escaped again because it may have been edited while the form
            ' was open, and the update writes its current value.
            If InStr(stJDAgreementName, "'") > 0 Then
                strAddString = ""
                For lngCount = 1 To Len(stJDAgreementName)
                    strLetter = Mid$(stJDAgreementName, lngCount, 1)
                    If strLetter = "'" Then
                        strAddString = strAddString & "'"
                    End If
                    strAddString = strAddString & strLetter
                Next lngCount
                stJDAgreementName = strAddString
            End If
            ' The row is found by account, user, online ID and the exact DateIn text from the
            ' insert. If no row has that text, the update changes nothing.
            stSQL = "UPDATE DBHistory SET DateOut = '" & _
                CStr(dteDateOut) & "'"
            stSQL = stSQL & ", JD_Agreement_Name = '" & stJDAgreementName & "'"
            stSQL = stSQL & " WHERE AccountNumber = '" & lblAccountNumber.Text & "'"
            stSQL = stSQL & " AND UserName = '" & p_strUserID(p_shoDataBase) & "'"
            stSQL = stSQL & " AND DateIn = '" & CStr(m_dteDateIn) & "'"
            stSQL = stSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = stSQL
            WriteOnline()
        End If
        ' The garnishee, court and address helper forms are closed together with this form.
        p_shoGarnisheesFrom1 = 0
        FrmGarnishees.Close()
        FrmCourtSheriff.Close()
        FrmOtherAddresses.Close()
        ' When m_shoSkipClose is 0, DoOnClose runs before the connections close. Otherwise the
        ' next form is chosen by m_shoWhereToGo: 2 opens FrmAccountRestart, and any other value,
        ' including 99, opens FrmMenu.
        If m_shoSkipClose = 0 Then
            DoOnClose()
            CloseConnections()
        Else
            CloseConnections()
            If m_shoWhereToGo = 2 Then
                FrmAccountRestart.Show()
            Else
                FrmMenu.Show()
            End If
        End If
    End Sub
End Class
