' Prepares the to-do screen each time it is shown. Per-database settings decide which skip boxes,
' buttons and filters are visible or pre-checked. Three reads then fill the form: the current
' user's saved skip flags and the assignee list, the first row of envelope flags, and the account
' statuses with open-judgment counts. After that come the remaining lists, optional letter types
' and button colours, and a history row is written when not in master mode. Each read sets
' m_strSQL, m_strErrorLine and m_strWhichRead first, then takes its rows from the m_recSelect
' table whose suffix matches that tag ("U", "_Other", "1", "A").
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

#Region "DoOnShow"
    Private Sub DoOnShow()

        ' These locals are reused across several queries and loops; lngRow in particular serves
        ' both as a zero-based DataRow index and as a one-based column suffix.
        Dim strSQL As String
        Dim lngRow As Long
        Dim strName As String
        Dim strCJC1, strCJC2, strCJD1, strCJD2 As String
        Dim strWhoAssignedNumber As String
        Dim shoWhichOne As Short
        Dim strStatusName As String
        Dim strStatusType As String

        ' Adds the online name to the caption on each call, so showing the form again without
        ' reloading it would add it a second time.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        ' Shows the current source line as a progress marker for the status label.
        ' GetFileLineNumber returns 0 when no symbol file is available.
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' A setting that compares equal to False (zero) hides the box and checks it, so that
        ' section counts as skipped even though the user cannot see or change it. The same pattern
        ' repeats for each skip box below.
        If p_shoToDoContractsOut(p_shoDataBase) = False Then
            chkSkip1.Visible = False
            chkSkip1.Checked = True
        End If

        If p_shoToDoExpiringAgree(p_shoDataBase) = False Then
            chkSkip5.Visible = False
            chkSkip5.Checked = True
        End If

        If p_shoToDoExpiringSOL(p_shoDataBase) = False Then
            chkSkip4.Visible = False
            chkSkip4.Checked = True
        End If

        If p_shoToDoGarnishments(p_shoDataBase) = False Then
            chkSkip7.Visible = False
            chkSkip7.Checked = True
        End If

        If p_shoToDoLatePayments(p_shoDataBase) = False Then
            chkSkip9.Visible = False
            chkSkip9.Checked = True
        End If

        If p_shoToDoPossGarnishments(p_shoDataBase) = False Then
            chkSkip6.Visible = False
            chkSkip6.Checked = True
        End If

        If p_shoToDoVerifyLetters(p_shoDataBase) = False Then
            chkSkip8.Visible = False
            chkSkip8.Checked = True
        End If

        If p_shoToDoPrintLetters(p_shoDataBase) = False Then
            chkSkip10.Visible = False
            chkSkip10.Checked = True
        End If

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' Unlike the skip boxes above, these two controls are only hidden here and their state is
        ' not changed.
        If p_shoToDoReviewsFuture(p_shoDataBase) = False Then
            chkFutureReviews.Visible = False
        End If

        If p_shoToDoLastDate(p_shoDataBase) = False Then
            cmdWIP.Visible = False
        End If

        ' Setting 1 exposes the assignee list and the admin-only buttons. When default setting 3
        ' is also 1, chkAdmin starts checked, which later turns off the per-user filter on status
        ' counts.
        If p_shoToDoSelect(p_shoDataBase) = 1 Then
            If p_shoToDoDefault(p_shoDataBase, 3) = 1 Then
                chkDefault.Checked = True
                chkAdmin.Checked = True
            End If
            lstWhoAssigned.Visible = True
            Label14.Visible = True
            chkAdmin.Visible = True
            chkDefault.Visible = True
            cmdAccountBalance.Visible = True
            cmdShowPrintHistory.Visible = True
            cmdShowPayments.Visible = True
        End If

        ' An empty value, or one whose Val is 0 (including non-numeric text), falls back to "7",
        ' which checks all three type boxes. Any other value outside 1–7 matches none of the
        ' blocks below and leaves the boxes as they were.
        If p_strSeeType(p_shoDataBase, 3) = "" Or Val(p_strSeeType(p_shoDataBase, 3)) = 0 Then
            p_strSeeType(p_shoDataBase, 3) = "7"
        End If

        ' Codes map to combinations: 1 = judgments, 2 = judgments+collections, 3 =
        ' judgments+solicitations, 4 = collections, 5 = collections+solicitations, 6 =
        ' solicitations, 7 = all three.
        If p_strSeeType(p_shoDataBase, 3) = "1" Then
            chkSeeJudgments.Checked = True
            chkSeeCollections.Checked = False
            chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 3) = "2" Then
            chkSeeJudgments.Checked = True
            chkSeeCollections.Checked = True
            chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 3) = "3" Then
            chkSeeJudgments.Checked = True
            chkSeeCollections.Checked = False
            chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 3) = "4" Then
            chkSeeJudgments.Checked = False
            chkSeeCollections.Checked = True
            chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 3) = "5" Then
            chkSeeJudgments.Checked = False
            chkSeeCollections.Checked = True
            chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 3) = "6" Then
            chkSeeJudgments.Checked = False
            chkSeeCollections.Checked = False
            chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 3) = "7" Then
            chkSeeJudgments.Checked = True
            chkSeeCollections.Checked = True
            chkSeeSolicitations.Checked = True
        End If

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        shoWhichOne = 1
        If chkAdmin.Checked = True Then shoWhichOne = 0

        ' The wait cursor and DoEvents let the form repaint before the database reads block the UI
        ' thread.
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        ' Shown only when the company ID equals p_strBelderixID.
        If p_strCompanyID = p_strBelderixID Then
            cmdMarkAllDebtors.Visible = True
        End If

        ' The address-verification controls stay visible only when the database's online ID equals
        ' the company ID.
        If Not p_strOnlineID(p_shoDataBase) = p_strCompanyID Then
            cmdVerifyAddresses.Visible = False
            chkVerifyLeave.Visible = False
        End If

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        'GET USERS

        strSQL = "SELECT UserName, Skip1, Skip2, Skip3, Skip4, Skip5, Skip6, Skip7, Skip8, Skip9, Skip10, Skip11 From Users"
        ' Doubling single quotes keeps the quoted value a valid SQL literal. The same Replace is
        ' applied to every value built into the SQL strings below.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' A NULL WipeRow counts as not wiped, so such users are still listed.
        strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "U"
        ReadOnline()

        If m_recSelectU.Rows.Count > 0 Then
            For lngRow = 0 To CLng(m_recSelectU.Rows.Count) - 1

                strName = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("UserName").ToString())
                ' Names go into the list with a leading space, so any later match against list
                ' text must allow for it. The comparison below trims it off.
                strName = " " & strName
                lstWhoAssigned.Items.Add(strName)

                If UCase(Trim(strName)) = UCase(p_strUserID(p_shoDataBase)) Then

                    ' A Boolean field's ToString gives "True" or "False", so UCase = "TRUE" is the
                    ' set test. A NULL field gives an empty string and leaves the box alone.
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip1").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip1.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip2").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip2.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip3").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip3.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip4").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip4.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip5").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip5.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip6").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip6.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip7").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip7.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip8").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip8.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip9").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip9.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip10").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip10.Checked = True
                    strWhoAssignedNumber = Trim(m_recSelectU.Rows(CInt(lngRow)).Item("Skip11").ToString())
                    If UCase(strWhoAssignedNumber) = "TRUE" Then chkSkip11.Checked = True

                End If

            Next
        End If

        ' A blank separator followed by fixed assignee entries always comes after the user names,
        ' even when no users were read.
        lstWhoAssigned.Items.Add("")
        lstWhoAssigned.Items.Add("Holding C")
        lstWhoAssigned.Items.Add("Holding J")
        lstWhoAssigned.Items.Add("Limbo")
        lstWhoAssigned.Items.Add("Closed")
        lstWhoAssigned.Text = ""

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        'GET ENVELOPES

        strSQL = "SELECT NeedEnvelopes.* FROM NeedEnvelopes"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "_Other"
        ReadData()

        ' Only the first NeedEnvelopes row is used. When there is none, every envelope array keeps
        ' whatever values it already held.
        If m_recSelect_Other.Rows.Count > 0 Then

            ' Each slot is cleared first and then set from a column named by prefix plus index.
            ' Trim(lngRow) turns the Long into text, so lngRow = 3 reads column
            ' "NeedEnvelope1CJC3". The "1" groups use indices 1–12 and the "2" groups use 1–25.
            For lngRow = 1 To 12
                m_blnNeedEnvelope1CJC(lngRow) = False
                strCJC1 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1CJC" & Trim(lngRow)).ToString())

                If UCase(strCJC1) = "TRUE" Then
                    m_blnNeedEnvelope1CJC(lngRow) = True
                End If
            Next

            For lngRow = 1 To 25

                m_blnNeedEnvelope2CJC(lngRow) = False
                strCJC2 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2CJC" & Trim(lngRow)).ToString())

                If UCase(strCJC2) = "TRUE" Then
                    m_blnNeedEnvelope2CJC(lngRow) = True
                End If
            Next

            For lngRow = 1 To 12
                m_blnNeedEnvelope1CJD(lngRow) = False
                strCJD1 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1CJD" & Trim(lngRow)).ToString())
                If UCase(strCJD1) = "TRUE" Then
                    m_blnNeedEnvelope1CJD(lngRow) = True
                End If
            Next

            For lngRow = 1 To 25

                m_blnNeedEnvelope2CJD(lngRow) = False
                strCJD2 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2CJD" & Trim(lngRow)).ToString())

                If UCase(strCJD2) = "TRUE" Then
                    m_blnNeedEnvelope2CJD(lngRow) = True
                End If
            Next

            For lngRow = 1 To 12
                m_blnNeedEnvelope1JJC(lngRow) = False
                strCJC1 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1JJC" & Trim(lngRow)).ToString())

                If UCase(strCJC1) = "TRUE" Then
                    m_blnNeedEnvelope1JJC(lngRow) = True
                End If
            Next

            For lngRow = 1 To 25

                m_blnNeedEnvelope2JJC(lngRow) = False
                strCJC2 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2JJC" & Trim(lngRow)).ToString())

                If UCase(strCJC2) = "TRUE" Then
                    m_blnNeedEnvelope2JJC(lngRow) = True
                End If
            Next

            For lngRow = 1 To 12
                m_blnNeedEnvelope1JJD(lngRow) = False
                strCJD1 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1JJD" & Trim(lngRow)).ToString())
                If UCase(strCJD1) = "TRUE" Then
                    m_blnNeedEnvelope1JJD(lngRow) = True
                End If
            Next

            For lngRow = 1 To 25

                m_blnNeedEnvelope2JJD(lngRow) = False
                strCJD2 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2JJD" & Trim(lngRow)).ToString())

                If UCase(strCJD2) = "TRUE" Then
                    m_blnNeedEnvelope2JJD(lngRow) = True
                End If
            Next

            ' This group covers indices 2 to 11 only, so slots 1 and 12 of m_blnNeedEnvelope1SJC
            ' are not touched here.
            For lngRow = 2 To 11
                m_blnNeedEnvelope1SJC(lngRow) = False
                strCJC1 = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1SJC" & Trim(lngRow)).ToString())

                If UCase(strCJC1) = "TRUE" Then
                    m_blnNeedEnvelope1SJC(lngRow) = True
                End If
            Next

        End If

        'ACCOUNT STATUS
        cboAccountStatus.Items.Add("")
        ' The empty item added just above keeps a blank choice at the top of the status combo box.
        strSQL = "SELECT Status.* FROM Status"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngRow = 0 To CLng(m_recSelect1.Rows.Count) - 1

                strStatusName = Trim(m_recSelect1.Rows(CInt(lngRow)).Item("StatusName").ToString())
                strStatusType = Trim(m_recSelect1.Rows(CInt(lngRow)).Item("StatusType").ToString())

                ' Runs one count query per status, which means one round trip per Status row. A
                ' NULL in Satisfied, Closed, Purged or Solicitation counts as FALSE, so only open,
                ' non-solicitation judgments with that OtherStatus are counted.
                strSQL = "SELECT AccountNumber FROM Judgment"
                strSQL = strSQL & " WHERE (Satisfied = FALSE OR Satisfied IS NULL)"
                strSQL = strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                strSQL = strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                strSQL = strSQL & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                If shoWhichOne = 1 Then strSQL = strSQL & " AND WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & " AND OtherStatus = '" & Replace(strStatusName, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "A"
                ReadData()

                ' Builds a fixed-width entry: pad, cut to 50 characters, then 5 spaces and the row
                ' count. Example: "Dispute" with 12 matches becomes "Dispute" padded to 50
                ' followed by "     12". Names longer than 50 characters are truncated.
                strStatusName = strStatusName & Space(55)
                strStatusName = Microsoft.VisualBasic.Left(strStatusName, 50)
                strStatusName = strStatusName & Space(5) & m_recSelectA.Rows.Count

                ' The count query runs for every status, but only statuses whose StatusType is "1"
                ' are added to the combo box.
                If strStatusType = "1" Then cboAccountStatus.Items.Add(strStatusName)

            Next
        End If

        Application.DoEvents()
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Called only after the skip boxes, type boxes, admin flag and status list are set, since
        ' all of them are already in place when it runs.
        PopulateLists()

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' The wait cursor is set again before the optional letter-type read.
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        If chkSkip10.Checked = False And p_shoToDoPrintLetters(p_shoDataBase) = 1 Then GetLetterTypes()

        Cursor.Current = Cursors.Default

        ' Applies the shared default colours to every command button at run time, so these buttons
        ' take their colours from the global defaults.
        cmdPrintRegularPaper.BackColor = p_clrBackColorDefault
        cmdPrintPerforatedPaper.BackColor = p_clrBackColorDefault
        cmdPrintOtherPaper.BackColor = p_clrBackColorDefault
        cmdExit.BackColor = p_clrBackColorDefault
        cmdCancel.BackColor = p_clrBackColorDefault
        cmdCancel1.BackColor = p_clrBackColorDefault
        cmdMarkAllDebtors.BackColor = p_clrBackColorDefault
        cmdMarkCancel.BackColor = p_clrBackColorDefault

        cmdGetReview.BackColor = p_clrBackColorDefault
        cmdGarnishments.BackColor = p_clrBackColorDefault
        cmdPossGarnishments.BackColor = p_clrBackColorDefault
        cmdLatePayments.BackColor = p_clrBackColorDefault
        cmdAllPayments.BackColor = p_clrBackColorDefault
        cmdGetData.BackColor = p_clrBackColorDefault
        cmdVerifyAddresses.BackColor = p_clrBackColorDefault
        cmdExpiringSOL.BackColor = p_clrBackColorDefault
        cmdExpiringAgreements.BackColor = p_clrBackColorDefault

        cmdContractsOut.BackColor = p_clrBackColorDefault
        cmdPrintE.BackColor = p_clrBackColorDefault
        cmdPrintL.BackColor = p_clrBackColorDefault

        cmdWIP.BackColor = p_clrBackColorDefault
        cmdReset.BackColor = p_clrBackColorDefault
        cmdReset1.BackColor = p_clrBackColorDefault
        cmdReset2.BackColor = p_clrBackColorDefault
        cmdReviewReset.BackColor = p_clrBackColorDefault
        cmdShowPrintHistory.BackColor = p_clrBackColorDefault
        cmdShowPayments.BackColor = p_clrBackColorDefault
        cmdAccountBalance.BackColor = p_clrBackColorDefault

        cmdReset.ForeColor = p_clrFontColorDefault
        cmdReset1.ForeColor = p_clrFontColorDefault
        cmdReset2.ForeColor = p_clrFontColorDefault
        cmdPrintRegularPaper.ForeColor = p_clrFontColorDefault
        cmdPrintPerforatedPaper.ForeColor = p_clrFontColorDefault
        cmdPrintOtherPaper.ForeColor = p_clrFontColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdCancel1.ForeColor = p_clrFontColorDefault
        cmdMarkAllDebtors.ForeColor = p_clrFontColorDefault
        cmdMarkCancel.ForeColor = p_clrFontColorDefault

        cmdGetReview.ForeColor = p_clrFontColorDefault
        cmdGarnishments.ForeColor = p_clrFontColorDefault
        cmdPossGarnishments.ForeColor = p_clrFontColorDefault
        cmdLatePayments.ForeColor = p_clrFontColorDefault
        cmdAllPayments.ForeColor = p_clrFontColorDefault
        cmdGetData.ForeColor = p_clrFontColorDefault
        cmdVerifyAddresses.ForeColor = p_clrFontColorDefault
        cmdExpiringSOL.ForeColor = p_clrFontColorDefault
        cmdExpiringAgreements.ForeColor = p_clrFontColorDefault

        cmdContractsOut.ForeColor = p_clrFontColorDefault
        cmdPrintE.ForeColor = p_clrFontColorDefault
        cmdPrintL.ForeColor = p_clrFontColorDefault

        cmdWIP.ForeColor = p_clrFontColorDefault
        cmdReviewReset.ForeColor = p_clrFontColorDefault
        cmdShowPrintHistory.ForeColor = p_clrFontColorDefault
        cmdShowPayments.ForeColor = p_clrFontColorDefault
        cmdAccountBalance.ForeColor = p_clrFontColorDefault

        ' Re-enables the reset buttons and filter controls so they are usable once loading
        ' finishes.
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        lstWhoAssigned.Enabled = True
        chkDefault.Enabled = True
        chkAdmin.Enabled = True
        chkSeeIndy.Enabled = True

        ' An entry row is logged only when p_shoMaster compares equal to False (zero).
        If p_shoMaster = False Then

            Dim dteNow As Date
            Dim dteDelete As Date
            Dim shoDaylight As Short

            ' The timestamp is UTC plus one hour when the local clock is in daylight saving time.
            ' Example: 14:00 UTC during daylight time is stored as 15:00.
            dteNow = Now.ToUniversalTime

            shoDaylight = 0
            If Now.IsDaylightSavingTime = True Then shoDaylight = 1

            dteNow = DateAdd(DateInterval.Hour, shoDaylight, dteNow)

            ' DeleteDate is p_shoDeleteDays days after that timestamp. For example, 30 days turns
            ' 15:00 on day 1 into 15:00 on day 31.
            dteDelete = DateAdd(DateInterval.Day, p_shoDeleteDays, dteNow)

            strSQL = "INSERT INTO DBHistory (AccountNumber,"
            strSQL = strSQL & " UserName, DateIn, DeleteDate, OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' AccountNumber holds a fixed marker text for this row rather than an account number.
            strSQL = strSQL & "'*** To Do Screen - In'"
            strSQL = strSQL & ", '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            ' The dates are concatenated as text, so their format is whatever the current culture
            ' gives for Date-to-String conversion.
            strSQL = strSQL & ", '" & dteNow & "'"
            strSQL = strSQL & ", '" & dteDelete & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL

            WriteOnline()

        End If

        ' Runs after the last read and the optional history write, so every query above must come
        ' before it.
        CloseConnections()

    End Sub
#End Region

End Class
