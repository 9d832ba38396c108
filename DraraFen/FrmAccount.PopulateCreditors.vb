' Loads the primary creditor record and the account's other creditors into this form's controls.
' PopulateCreditor1 queries Creditors by m_strCreditor1ID and the current OnlineID, and copies
' each non-blank column into its control. It then reads WhoOpened: if another user holds the
' creditor, it shows a lock panel and makes the fields read-only; otherwise it may write a claim
' back. PopulateCreditor2 reads the OtherCreditors rows for m_strAccountNumber, fills the
' in-memory creditor arrays, and builds fixed-width lines for two list boxes plus payee names for
' a combo. Both methods hand their SQL over in m_strSQL and set m_strWhichRead before calling the
' shared read helper. PopulateCreditor2 also reads the primary creditor's name back from
' txtC_CreditorsIDName1.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper-cased WhoOpened value from the lock query; blank when no row is returned or nobody
    ''' holds the creditor.
    ''' </summary>
    Private m_strWhoOpenedC1 As String
    ''' <summary>
    ''' Holds the loaded last name even when it is blank, whereas the text box keeps its previous
    ''' text in that case.
    ''' </summary>
    Private m_strCreditor1LastNameChanged As String
    Private m_strCreditor1FirstNameChanged As String
    ''' <summary>
    ''' Set from the IsLead column; a lead creditor is flagged as changed as soon as it loads.
    ''' </summary>
    Private m_blnIsLead1 As Boolean
    ''' <summary>
    ''' Upper bound of the 1-based m_strCPCreditorID and related arrays that PopulateCreditor2
    ''' searches.
    ''' </summary>
    Private m_shoCPCount As Short

    Private Sub PopulateCreditor1()
        Dim strTest1 As String
        Dim strSQL As String

        Cursor.Current = Cursors.WaitCursor

        ' Only rows not marked NeedDelete (FALSE or NULL) and belonging to the current OnlineID
        ' are selected; single quotes in each value are doubled so it stays inside its SQL
        ' literal.
        strSQL = "SELECT Creditors.* FROM Creditors WHERE"
        strSQL = strSQL & " idnumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        ' Stores the current source line from a stack frame alongside the query, for the read
        ' helper to report.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "C"
        ReadData()
        ' With no matching row, no control is touched and the lock check and claim below are
        ' skipped.
        If m_recSelectC.Rows.Count = 0 Then
            MsgBox("Creditor not found!     Creditor Id Number is: " & m_strCreditor1ID, MsgBoxStyle.Critical)
            Exit Sub
        End If

        strTest1 = Trim(m_recSelectC.Rows(0).Item("IDNUMBER").ToString)
        ' The pattern strTest1 > "" means non-empty after trimming; blank columns leave the
        ' control's existing text unchanged rather than clearing it.
        If strTest1 > "" Then txtCreditorID1.Text = strTest1

        ' All five buttons are cleared first so that flags from a previously loaded creditor do
        ' not carry over.
        rdoNoUpdates1.Checked = False
        rdoMonthlyUpdates1.Checked = False
        rdoQuarterlyUpdates1.Checked = False
        rdoBiAnnualUpdates1.Checked = False
        rdoAnnualUpdates1.Checked = False
        strTest1 = Trim(m_recSelectC.Rows(0).Item("NoUpdates").ToString)
        If UCase(strTest1) = "TRUE" Then rdoNoUpdates1.Checked = True
        strTest1 = Trim(m_recSelectC.Rows(0).Item("MonthlyUpdates").ToString)
        If UCase(strTest1) = "TRUE" Then rdoMonthlyUpdates1.Checked = True
        strTest1 = Trim(m_recSelectC.Rows(0).Item("QuarterlyUpdates").ToString)
        If UCase(strTest1) = "TRUE" Then rdoQuarterlyUpdates1.Checked = True
        strTest1 = Trim(m_recSelectC.Rows(0).Item("BiAnnualUpdates").ToString)
        If UCase(strTest1) = "TRUE" Then rdoBiAnnualUpdates1.Checked = True
        strTest1 = Trim(m_recSelectC.Rows(0).Item("AnnualUpdates").ToString)
        If UCase(strTest1) = "TRUE" Then rdoAnnualUpdates1.Checked = True
        ' Monthly is the default: if none of the other four flags is TRUE, for example all NULL,
        ' Monthly ends up checked.
        If Not rdoNoUpdates1.Checked And
           Not rdoQuarterlyUpdates1.Checked And
           Not rdoBiAnnualUpdates1.Checked And
           Not rdoAnnualUpdates1.Checked Then rdoMonthlyUpdates1.Checked = True

        chkCreditorMarked1.Checked = False
        strTest1 = Trim(m_recSelectC.Rows(0).Item("Marked").ToString)
        If UCase(strTest1) = "TRUE" Then chkCreditorMarked1.Checked = True

        chkUpLowC1.Checked = False
        strTest1 = Trim(m_recSelectC.Rows(0).Item("UpLow").ToString)
        If UCase(strTest1) = "TRUE" Then chkUpLowC1.Checked = True

        strTest1 = Trim(m_recSelectC.Rows(0).Item("IsLead").ToString)
        If UCase(strTest1) = "TRUE" Then m_blnIsLead1 = True Else m_blnIsLead1 = False

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_CreditorsIDName").ToString)
        If strTest1 > "" Then txtC_CreditorsIDName1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryLastName").ToString)
        If strTest1 > "" Then txtC_PrimaryLastName1.Text = strTest1
        m_strCreditor1LastNameChanged = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryFirstName").ToString)
        If strTest1 > "" Then txtC_PrimaryFirstName1.Text = strTest1
        m_strCreditor1FirstNameChanged = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryMailname").ToString)
        If strTest1 > "" Then txtC_PrimaryMailname11.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryMailname2").ToString)
        If strTest1 > "" Then txtC_PrimaryMailname21.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryEmail").ToString)
        If strTest1 > "" Then txtC_PrimaryEmail1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryPhone1").ToString)
        If strTest1 > "" Then txtC_PrimaryPhone11.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryPhone2").ToString)
        If strTest1 > "" Then txtC_PrimaryPhone21.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryAddress1").ToString)
        If strTest1 > "" Then txtC_PrimaryAddress11.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryAddress2").ToString)
        If strTest1 > "" Then txtC_PrimaryAddress21.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryCity").ToString)
        If strTest1 > "" Then txtC_PrimaryCity1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryState").ToString)
        If strTest1 > "" Then txtC_PrimaryState1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryZip").ToString)
        If strTest1 > "" Then txtC_PrimaryZip1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimarySSN").ToString)
        If strTest1 > "" Then txtC_PrimarySSN1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryDOB").ToString)
        ' Parsed with CDate and converted back to text, so the date shows in the current culture's
        ' short format; a non-date value here raises a conversion error.
        If strTest1 > "" Then txtC_PrimaryDOB1.Text = CDate(strTest1)

        strTest1 = Trim(m_recSelectC.Rows(0).Item("Other").ToString)
        If strTest1 > "" Then txtCreditorOther1.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("username").ToString)
        If strTest1 > "" Then TxtUserName.Text = strTest1

        strTest1 = Trim(m_recSelectC.Rows(0).Item("cpassword").ToString)
        If strTest1 > "" Then txtCPassword.Text = strTest1

        ' Credentials are made editable here and set back to read-only below only when another
        ' user holds the lock.
        TxtUserName.ReadOnly = False
        txtCPassword.ReadOnly = False

        ' A second query fetches only WhoOpened, and it goes through ReadOnline with the "lock"
        ' slot rather than ReadData.
        strSQL = "SELECT WhoOpened FROM Creditors WHERE"
        strSQL = strSQL & " idnumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "lock"
        ReadOnline()
        m_strWhoOpenedC1 = ""
        If m_recSelectLock.Rows.Count > 0 Then
            m_strWhoOpenedC1 = Trim(m_recSelectLock.Rows(0).Item("WhoOpened").ToString)
            m_strWhoOpenedC1 = UCase(m_strWhoOpenedC1)
        End If

        m_shoIsLockedC1 = 0
        If m_strWhoOpenedC1 > "" Then
            ' Comparison ignores case, so a holder of "jsmith" matches a current user "JSMITH" and
            ' the record stays editable.
            If UCase(m_strWhoOpenedC1) <> UCase(p_strUserID(p_shoDataBase)) Then
                lblCreditor1.Text = "This creditor is locked by: " & m_strWhoOpenedC1
                pnlC1.BringToFront()
                pnlC1.Visible = True
                ' m_shoIsLockedC1 = 1 suppresses the claim below; the read-only list covers the
                ' per-creditor amount boxes as well as the contact fields.
                m_shoIsLockedC1 = 1
                TxtUserName.ReadOnly = True
                txtCPassword.ReadOnly = True
                txtC_CreditorsIDName1.ReadOnly = True
                txtC_PrimaryLastName1.ReadOnly = True
                txtC_PrimaryFirstName1.ReadOnly = True
                txtC_PrimaryMailname11.ReadOnly = True
                txtC_PrimaryMailname21.ReadOnly = True
                txtC_PrimaryEmail1.ReadOnly = True
                txtC_PrimaryPhone11.ReadOnly = True
                txtC_PrimaryPhone21.ReadOnly = True
                txtC_PrimaryAddress11.ReadOnly = True
                txtC_PrimaryAddress21.ReadOnly = True
                txtC_PrimaryCity1.ReadOnly = True
                txtC_PrimaryState1.ReadOnly = True
                txtC_PrimaryZip1.ReadOnly = True
                txtC_PrimarySSN1.ReadOnly = True
                txtC_PrimaryDOB1.ReadOnly = True
                txtPrincipalPerC1.ReadOnly = True
                txtOJCFeesPerC1.ReadOnly = True
                txtCostsPerC1.ReadOnly = True
                txtCreditorOther1.ReadOnly = True
            End If
        End If

        ' Runs when no other user holds the creditor (WhoOpened is blank or names the current user)
        ' and the account number does not start with "RPS".
        If m_shoIsLockedC1 = 0 And Trim(Strings.Left(lblAccountNumber.Text, 3)) <> "RPS" Then
            ' When p_shoMaster is 1, WhoOpened is blanked instead of set to this user, so no claim
            ' is left on the record.
            If p_shoMaster = 1 Then
                strSQL = "UPDATE Creditors SET WhoOpened = ''"
            Else
                strSQL = "UPDATE Creditors SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            End If
            ' Unlike the selects, this update does not filter on NeedDelete.
            strSQL = strSQL & " WHERE IdNumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()
        End If

        strTest1 = txtC_CreditorsIDName1.Text
        ' Tab caption uses at most 20 characters, padded with two spaces each side; "Acme
        ' Collections Services Inc" becomes "  Acme Collections Ser  ".
        If Len(strTest1) > 20 Then strTest1 = Strings.Left(strTest1, 20)
        If strTest1 > "" Then TabCreditor.Text = "  " & strTest1 & "  "

        m_shoCreditor1Changed = 0
        ' A lead creditor starts out marked as changed, so it counts as modified even if the user
        ' edits nothing.
        If m_blnIsLead1 Then m_shoCreditor1Changed = 1

        ' Runs after the text boxes are filled, since these helpers follow the creditor fields
        ' just loaded.
        PopCreditorPullAddress()
        PopCreditorPullName()

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCreditor2()
        Dim shoCPCount As Short
        Dim shoCPpaye As Short
        Dim strCreditorID As String
        Dim strCPper1a As String
        Dim strCPper2a As String
        Dim strCPper3a As String
        Dim strCPCreditorName As String
        Dim strCPCreditorLine As String
        Dim strCPStuffer As String
        Dim strCPOweTotal As String
        Dim strSQL As String

        Cursor.Current = Cursors.WaitCursor

        ' Lists and combo are rebuilt from scratch, and the edit buttons stay disabled until
        ' something enables them again; when m_shoIsLockedJ is 1 the list is shown but cannot be
        ' used.
        lstOtherCreditors.Items.Clear()
        lstOwedCreditors.Items.Clear()
        cboCPPay.Items.Clear()
        cmdSaveOtherCreditors.Enabled = False
        cmdEditOtherCreditors.Enabled = False
        cmdRemoveOtherCreditors.Enabled = False
        lstOtherCreditors.Enabled = True
        If m_shoIsLockedJ = 1 Then lstOtherCreditors.Enabled = False

        strSQL = "SELECT OtherCreditors.* FROM OtherCreditors WHERE"
        strSQL = strSQL & " AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "OC"
        ReadData()
        If m_recSelectOC.Rows.Count > 0 Then
            For shoCPpaye = 0 To m_recSelectOC.Rows.Count - 1
                strCreditorID = Trim(m_recSelectOC.Rows(shoCPpaye).Item("CreditorID").ToString)
                strCPper1a = Trim(m_recSelectOC.Rows(shoCPpaye).Item("PercentPrincipal").ToString)
                strCPper2a = Trim(m_recSelectOC.Rows(shoCPpaye).Item("PercentCreditorFees").ToString)
                strCPper3a = Trim(m_recSelectOC.Rows(shoCPpaye).Item("PercentCourtCosts").ToString)
                strCPOweTotal = Trim(m_recSelectOC.Rows(shoCPpaye).Item("OweTotal").ToString)
                ' Blank percentages and totals become "0", so Val and FormatCurrency get a number
                ' and the columns still show "0%".
                If strCPper1a = "" Then strCPper1a = "0"
                If strCPper2a = "" Then strCPper2a = "0"
                If strCPper3a = "" Then strCPper3a = "0"
                If strCPOweTotal = "" Then strCPOweTotal = "0"
                strCPCreditorName = ""
                ' Linear search of the 1-based arrays; a row whose CreditorID is not found leaves
                ' the arrays untouched and gets a blank name. If an ID appears twice in the
                ' arrays, every match is updated and the last one supplies the name.
                For shoCPCount = 1 To m_shoCPCount
                    If m_strCPCreditorID(shoCPCount) = strCreditorID Then
                        ' Stored as fractions, for example "25" becomes 0.25 and "12.5" becomes
                        ' 0.125.
                        m_decPercentPrincipal(shoCPCount) = CDec(Val(strCPper1a) / 100)
                        m_decPercentCreditorFees(shoCPCount) = CDec(Val(strCPper2a) / 100)
                        m_decPercentCourtCosts(shoCPCount) = CDec(Val(strCPper3a) / 100)
                        m_decCPOweTotal(shoCPCount) = CDec(Val(strCPOweTotal))
                        strCPCreditorName = m_strCPCreditorName(shoCPCount)
                    End If
                Next shoCPCount
                ' Builds fixed columns: name padded or cut to 33 characters, principal% filling to
                ' 45, fees% to 54, and costs% to 63, each cut if longer. Then the total follows in
                ' the system currency format. "Bank", 25, 10, 5, 1200 gives "Bank"+29 spaces,
                ' "25%"+9 spaces, "10%"+6 spaces, "5%"+7 spaces, then the formatted total.
                strCPCreditorLine = strCPCreditorName & Space(33)
                strCPCreditorLine = Strings.Left(strCPCreditorLine, 33)
                strCPCreditorLine = strCPCreditorLine & strCPper1a & "%" & Space(10)
                strCPCreditorLine = Strings.Left(strCPCreditorLine, 45)
                strCPCreditorLine = strCPCreditorLine & strCPper2a & "%" & Space(10)
                strCPCreditorLine = Strings.Left(strCPCreditorLine, 54)
                strCPCreditorLine = strCPCreditorLine & strCPper3a & "%" & Space(10)
                strCPCreditorLine = Strings.Left(strCPCreditorLine, 63)
                strCPCreditorLine = strCPCreditorLine & FormatCurrency(strCPOweTotal)
                ' The creditor ID is appended after 150 spaces and a "#", placing it past the
                ' visible text while still letting it be recovered from the item string after the
                ' "#".
                strCPCreditorLine = strCPCreditorLine & Space(150) & "#" & strCreditorID
                lstOtherCreditors.Items.Add(CObj(strCPCreditorLine))
                ' The owed list uses the same line with the name column narrowed from 33 to 27
                ' characters, so every later column shifts six places left.
                strCPStuffer = Strings.Left(strCPCreditorLine, 33)
                strCPCreditorLine = Strings.Right(strCPCreditorLine, Len(strCPCreditorLine) - 33)
                strCPCreditorLine = Strings.Left(strCPStuffer, 27) & strCPCreditorLine
                lstOwedCreditors.Items.Add(CObj(strCPCreditorLine))
                ' Names are added in row order, so the combo's first entries line up with the list
                ' rows; blank and duplicate names are added as they come.
                cboCPPay.Items.Add(CObj(strCPCreditorName))
            Next shoCPpaye
        End If

        ' A blank entry and the primary creditor's name always close the list.
        cboCPPay.Items.Add(CObj(""))
        cboCPPay.Items.Add(CObj(Trim(txtC_CreditorsIDName1.Text)))
        ' A count of exactly 2 means no OtherCreditors rows were added, so the primary creditor at
        ' index 1 is preselected.
        If cboCPPay.Items.Count = 2 Then cboCPPay.Text = CStr(cboCPPay.Items(1))

    End Sub
End Class
