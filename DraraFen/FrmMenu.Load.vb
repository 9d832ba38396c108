' Backs the main menu form: Load checks the primary monitor size against the saved resolution and
' either hands off to FrmSetResize or applies the saved layout, and the buttons refresh the main
' list, open another form, or start a find, add or change on an account number. The navigation
' buttons share one pattern: close connections, clear p_shoDontCloseMain, show the target form,
' then close this menu with m_shoWhereToGo = 1 unless the target form set that flag again. Account
' actions set m_shoNewCase (1 add, 2 find, 3 change) and m_strID. When p_shoMultipleLogs is 1 they
' show PanelNew so the user can pick a company; otherwise they take the first entry of
' lstNewAccount and call NewClick at once. NewCaseNumber performs the add: it validates the number
' and can advance the next collection number past any that are taken. It then defers to
' FindCaseNumber, writes the Judgment row and per-user DranoRenRI sync rows, and opens FrmAccount.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A saved width or height percentage of 0 means no resolution was ever stored, so that case is
    ''' treated like a changed monitor.
    ''' </summary>
    Private Sub FrmMenu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Cursor.Current = Cursors.WaitCursor

        'this is for changing monitor settings
        Dim shoheight As Integer
        Dim showidth As Integer

        ' PrimaryMonitorSize is the size of the primary display, whichever screen the form opens
        ' on.
        Dim sScreenSize As Drawing.Size
        sScreenSize = System.Windows.Forms.SystemInformation.PrimaryMonitorSize
        shoheight = sScreenSize.Height
        showidth = sScreenSize.Width

        'monitor settings have changed or programmer has not set a resolution file yet
        If shoheight <> p_dblWhatHeight Or showidth <> p_dblWhatWidth Or p_dblHeightPer = 0 Or p_dblWidthPer = 0 Then
            ' The resize form takes over, and this menu closes.
            FrmSetResize.Show()
            ' A value of 1 marks this close as a hand-off to another form; only a confirmed exit
            ' in CmdExit_Click sets 0.
            m_shoWhereToGo = 1
            ' Closed once Load has returned: Mono's Show throws on a form closed inside its Load.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        Else
            ' DoEvents lets the queued resize and paint messages run before Load returns.
            SetResolution()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the number box; checking fills it with prefix plus the next collection
    ''' number, e.g. prefix "C" and next "105" give "C105". NextColCaseNumber runs after a clear or
    ''' a new fill, but not when the box already held that exact value.
    ''' </summary>
    Private Sub ChkUseNextCol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUseNextCol.CheckedChanged

        If Not ChkUseNextCol.Checked Then
            txtNewCaseNumber.Text = ""
        End If

        If ChkUseNextCol.Checked Then
            If txtNewCaseNumber.Text = m_strColPrefix & m_strNextColCase Then
                Exit Sub
            Else
                txtNewCaseNumber.Text = m_strColPrefix & m_strNextColCase
            End If
        End If

        NextColCaseNumber()

    End Sub

    ''' <summary>
    ''' Handles both radio buttons; the checkbox can be used only while collection or solicitation
    ''' is selected. Unchecking it here, when it was checked, raises ChkUseNextCol_CheckedChanged,
    ''' which empties the number box.
    ''' </summary>
    Private Sub RdoColl_Solicit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCollection.CheckedChanged, rdoSolicitation.CheckedChanged


        If Not rdoCollection.Checked AndAlso Not rdoSolicitation.Checked Then
            ChkUseNextCol.Checked = False
            ChkUseNextCol.Enabled = False
        End If

        If rdoCollection.Checked Then
            ChkUseNextCol.Enabled = True
        End If

        If rdoSolicitation.Checked Then
            ChkUseNextCol.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Mode 3 with no number check, unlike add and find, since the change itself is chosen later
    ''' through NewClick.
    ''' </summary>
    Private Sub CmdChangeNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeNumber.Click

        lblLstNew.Text = "Which Company Gets Change?"
        m_shoNewCase = 3

        m_strID = ""

        ' With several logins the user picks the company from lstNewAccount in PanelNew; the
        ' panel's handler then carries on with m_shoNewCase.
        If p_shoMultipleLogs = 1 Then

            lstNewPool.Visible = False
            lstFindAccount.Visible = False
            lstNewAccount.Visible = True

            PanelNew.BringToFront()
            PanelNew.Visible = True

        Else

            ' Expects lstNewAccount to hold at least one entry; the item is converted to a string
            ' for m_strID.
            m_strID = lstNewAccount.Items(0)

            NewClick()

        End If

    End Sub

    ''' <summary>
    ''' Connections are closed before the next form opens, because this menu is expected to close
    ''' right after.
    ''' </summary>
    Private Sub CmdCourtSheriff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCourtSheriff.Click
        Cursor.Current = Cursors.WaitCursor
        Call CloseConnections()

        ' Cleared before Show so the court and sheriff form can set it while loading to keep this
        ' menu open.
        p_shoDontCloseMain = 0

        FrmCourtSheriff.Show()

        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If

        ' Reset afterwards so the next navigation starts from 0.
        p_shoDontCloseMain = 0
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' p_strLastList tells Populate_Main which list to fill; the creditor search flag is cleared
    ''' first so the full creditor list is shown.
    ''' </summary>
    Private Sub CmdCreditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreditors.Click
        Cursor.Current = Cursors.WaitCursor
        m_shoFindCreditor = 0
        p_strLastList = "creditors"
        Call Populate_Main()
        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub

    Private Sub CmdDebtors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebtors.Click
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "debtors"
        Call Populate_Main()
        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub

    ''' <summary>
    ''' Blocks exit while sync-ups are pending and some database slot with an online ID has more
    ''' than one online user, because closing then could overwrite other users' work; otherwise asks
    ''' for confirmation.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Dim strBoxTitle As String, shoBoxType As MsgBoxStyle, strBoxMessage As String, shoAnswer As MsgBoxResult
        Dim lngI As Long
        Dim shoStop As Short

        ' With no pending sync-ups the check is skipped and the user goes straight to the
        ' confirmation.
        If p_lngTotalSyncUp <= 0 Then GoTo 2   'no sync-ups are to be done
        shoStop = 0
        ' Only slots 1 to 5 are checked. E.g. slot 2 with an ID and 3 online users sets shoStop to
        ' 1 and exit is refused; a slot with one user does not block exit.
        For lngI = 1 To 5
            If p_strOnlineID(lngI) > "" Then
                If p_shoOnlineUsers(lngI) > 1 Then 'we have a user to check changes for
                    shoStop = 1
                End If
            End If
        Next lngI

        If shoStop = 0 Then
            GoTo 2
        End If

        MsgBox("You have accounts to sync up to the " & "online database! It is unwise to close " & "DraraFen before they are done uploading. Doing " & "so can cause serious data lose the next time you start " & "DraraFen, since other remote users may be accessing and " & "changing the same accounts - you will overwrite " & "their work. Therefore, DraraFen will not shut down at " & "this time. Try again after the up sync number (upper left " & "of Main Menu Screen) reaches 0 (zero)", MsgBoxStyle.Critical)

        Exit Sub

2:
        strBoxTitle = "Are You Sure You Want To Exit DraraFen?"
        ' DefaultButton2 makes "No" the default, so pressing Enter does not exit.
        shoBoxType = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
        strBoxMessage = "Exit DraraFen?"
        ' MsgBox takes prompt, buttons, title in that order, so the question text is the body and
        ' "Exit DraraFen?" is the caption.
        shoAnswer = MsgBox(strBoxTitle, shoBoxType, strBoxMessage)
        If shoAnswer = MsgBoxResult.Yes Then
            ' 0 tells the closing logic that the program should end rather than move to another
            ' form.
            m_shoWhereToGo = 0
            Me.Close()

            Exit Sub
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Opens the find form; it follows the same close-unless-kept pattern as the other navigation
    ''' buttons.
    ''' </summary>
    Private Sub CmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Cursor.Current = Cursors.WaitCursor
        Call CloseConnections()

        p_shoDontCloseMain = 0

        FrmFind.Show()

        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If

        p_shoDontCloseMain = 0
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub CmdFindCaseNumber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFindCaseNumber.Click

        FindClicked()


        Exit Sub

    End Sub
    ''' <summary>
    ''' Mode 2 lookup. The panel appears only when there are several logins and more than one
    ''' company; with a single company the find goes straight to NewClick.
    ''' </summary>
    Private Sub FindClicked()

        m_strID = ""


        ' An empty or blank-only number stops here before any mode or ID is set.
        If Trim(txtNewCaseNumber.Text) = "" Then
            MsgBox("You need to enter an Account Number prior to " & "clicking 'Find'", MsgBoxStyle.Information)
            Exit Sub
        End If

        lblLstNew.Text = "Where to Look For Account?"
        m_shoNewCase = 2


        If p_shoMultipleLogs = 1 And lstNewAccount.Items.Count > 1 Then

            lstNewPool.Visible = False
            lstNewAccount.Visible = False
            lstFindAccount.Visible = True

            PanelNew.BringToFront()
            PanelNew.Visible = True

        Else

            ' Uses the first company entry when there is no choice to make.
            m_strID = lstNewAccount.Items(0)

            NewClick()

        End If

    End Sub
    ''' <summary>
    ''' m_shoAddNew = 0 tells FindCaseNumber this is a lookup, not an add.
    ''' </summary>
    Private Sub FindNumber()

        Cursor.Current = Cursors.WaitCursor

        m_shoAddNew = 0

        Call FindCaseNumber()

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same hand-off pattern, though p_shoDontCloseMain is not reset after Show here.
    ''' </summary>
    Private Sub CmdLicensing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicensing.Click
        Cursor.Current = Cursors.WaitCursor
        Call CloseConnections()

        p_shoDontCloseMain = 0

        FrmLicense.Show()

        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the main list through Populate_Main.
    ''' </summary>
    Private Sub CmdMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMain.Click

        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "main"
        Call Populate_Main()
        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub

    ''' <summary>
    ''' Mode 1 add. Unlike find, several logins always bring up the company panel, even with only
    ''' one company listed.
    ''' </summary>
    Private Sub CmdNewCaseNumber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewCaseNumber.Click

        m_strID = ""

        If Trim(txtNewCaseNumber.Text) = "" Then
            MsgBox("You need to enter an Account Number prior to " & "clicking 'Add New'", MsgBoxStyle.Information)
            Exit Sub
        End If


        lblLstNew.Text = "Which Company Gets New Account?"

        m_shoNewCase = 1

        If p_shoMultipleLogs = 1 Then

            lstNewPool.Visible = False
            lstFindAccount.Visible = False
            lstNewAccount.Visible = True
            PanelNew.BringToFront()
            PanelNew.Visible = True

        Else

            m_strID = lstNewAccount.Items(0)

            NewClick()

        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Order matters here: validate, reserve the number, let FindCaseNumber decide whether the add
    ''' goes ahead, and only then write the Judgment row and its sync markers.
    ''' </summary>
    Private Sub NewCaseNumber()
        Dim strCounty As String = ""
        Dim strCourt As String = ""
        Dim strState As String = ""
        Dim strJudgment As String = ""
        Dim strCollection As String = ""
        Dim strFee As String = ""
        Dim strSOL As String = ""
        Dim strCnClause As String
        Dim strCntyPrefix As String = ""
        Dim strCntyPostfix As String = ""
        Dim lngI As Long
        Dim strChar As String
        Dim strCharRe As String
        Dim strReplaceinVal As String
        Dim strCrApr As String
        Dim strCrCountyFees As String
        Dim lngCase As Long
        Dim shoI As Short
        Dim strTable As String
        Dim strRecordID As String

        ' Trimmed and uppercased first, so the checks below and the stored number both use the
        ' normalized form; "rps12" is caught as "RPS12".
        txtNewCaseNumber.Text = Trim(UCase(txtNewCaseNumber.Text))

        strCnClause = txtNewCaseNumber.Text

        'check for quotes and ties
        If InStr(strCnClause, "#") > 0 Then
            MsgBox("You can not use a '#' sign in your new case " & "number.", MsgBoxStyle.Critical)
            txtNewCaseNumber.Focus()
            Exit Sub
        End If

        If InStr(strCnClause, "'") > 0 Then
            MsgBox("You can not use an apostrophe ( ' ) sign in your new " & "case number.", MsgBoxStyle.Critical)
            txtNewCaseNumber.Focus()
            Exit Sub
        End If

        ' The length guard means only numbers of three or more characters are compared against the
        ' reserved prefix.
        If Len(strCnClause) > 2 Then
            If UCase(Strings.Left(strCnClause, 3)) = "RPS" Then
                MsgBox("'RPS' is a reserved word and can not be used " & "at the beginning of your case number.", MsgBoxStyle.Critical)
                txtNewCaseNumber.Focus()
                Exit Sub

            End If

        End If


        Cursor.Current = Cursors.WaitCursor

        m_shoAddNew = 1  'so findcasenumber sub knows it's a add new

        ' Repeats until the candidate number is not found in Judgment for this OnlineID. E.g.
        ' prefix "C" and next "105": if C105 exists, next becomes 106 and the box shows C106; if
        ' C106 is free the loop ends.
        If ChkUseNextCol.Checked Then
            Do
                strCnClause = "SELECT AccountNumber FROM Judgment"
                strCnClause = strCnClause & " WHERE AccountNumber = '" & txtNewCaseNumber.Text & "'"
                strCnClause = strCnClause & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strCnClause

                'PROGRAMMER NOTE: this 'one' tells readdata which read-rows statement 
                'in ReadData this read operation is supposed to be 
                'paired with. If empty or no match, nothing will be returned.

                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                m_strWhichRead = "1"

                Call ReadData()

                If m_recSelect1.Rows.Count > 0 Then
                    ' Val reads the leading digits; a non-numeric value gives 0, so counting
                    ' restarts at 1.
                    lngCase = Val(m_strNextColCase)
                    lngCase = lngCase + 1
                    m_strNextColCase = Trim(Str(lngCase))
                    txtNewCaseNumber.Text = Trim(UCase(m_strColPrefix & m_strNextColCase))
                End If


            Loop While Not m_recSelect1.Rows.Count = 0
            ' Advanced once more so the saved counter points past the number now used: box C106,
            ' stored next 107.
            lngCase = Val(m_strNextColCase)
            lngCase = lngCase + 1
            m_strNextColCase = Trim(Str(lngCase))
            ' The RecordID of this database's PreferencesOther row keys the sync markers written
            ' below; it stays empty if no row is found.
            strCnClause = "SELECT RecordID FROM PreferencesOther"
            strCnClause = strCnClause & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strSQL = strCnClause

            'PROGRAMMER NOTE: this 'one' tells readdata which read-rows statement 
            'in ReadData this read operation is supposed to be 
            'paired with. If empty or no match, nothing will be returned.

            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strWhichRead = "1"

            Call ReadData()

            strRecordID = ""
            If m_recSelect1.Rows.Count > 0 Then
                strRecordID = Trim(m_recSelect1.Rows(0).Item("RecordID").ToString)
            End If

            ' RecordStamp is written in UTC.
            strCnClause = "UPDATE PreferencesOther SET NextColCaseNumber = '" & m_strNextColCase & "'"
            strCnClause = strCnClause & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strCnClause = strCnClause & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strSQL = strCnClause

            Call WriteData()

            strTable = "PreferencesOther"

            ' Untagged markers for this record are removed first, so each online user ends up with
            ' one fresh pending marker; tagged ones are kept.
            strCnClause = "DELETE FROM DranoRenRI"
            strCnClause = strCnClause & " WHERE RecordID = '" & strRecordID & "'"
            strCnClause = strCnClause & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strCnClause = strCnClause & " AND WhichTable = '" & strTable & "'"
            strCnClause = strCnClause & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strSQL = strCnClause

            Call WriteData()

            ' One marker per online user of the current database; a count of 0 inserts none.
            For shoI = 1 To p_shoOnlineUsers(p_shoDataBase)

                strCnClause = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strCnClause = strCnClause & ") VALUES ("
                strCnClause = strCnClause & "'" & strRecordID & "'"
                strCnClause = strCnClause & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strCnClause = strCnClause & ", '" & p_strOnlineUsers(p_shoDataBase, shoI) & "'"
                strCnClause = strCnClause & ", '" & strTable & "'"

                strCnClause = strCnClause & ");"

                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                m_strSQL = strCnClause

                Call WriteData()
            Next shoI
        End If

        ' FindCaseNumber reports back through m_shoAddNew; if it comes back 0 the add stops here.
        Call FindCaseNumber()

        If m_shoAddNew = 0 Then
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
        End If


        ' Default court and fee values come from this database's preferences row.
        strCnClause = "SELECT PreferencesOther.* FROM PreferencesOther"
        strCnClause = strCnClause & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strCnClause

        'PROGRAMMER NOTE: this 'one' tells readdata which read-rows statement 
        'in ReadData this read operation is supposed to be 
        'paired with. If empty or no match, nothing will be returned.

        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        m_strWhichRead = "1"

        Call ReadData()

        ' With no preferences row every default stays empty, and the SOL is written as 0.
        If m_recSelect1.Rows.Count > 0 Then
            strCntyPrefix = Trim(m_recSelect1.Rows(0).Item("county_prefix").ToString)
            strCounty = Trim(m_recSelect1.Rows(0).Item("County").ToString)
            strCntyPostfix = Trim(m_recSelect1.Rows(0).Item("county_postfix").ToString)
            strCourt = Trim(m_recSelect1.Rows(0).Item("Court").ToString)
            strState = Trim(m_recSelect1.Rows(0).Item("State").ToString)
            strJudgment = Trim(m_recSelect1.Rows(0).Item("MyJudgmentFee").ToString)
            strCollection = Trim(m_recSelect1.Rows(0).Item("MyCollectionFee").ToString)
            strFee = Trim(m_recSelect1.Rows(0).Item("JCJudgmentFee").ToString)
            strCrApr = Trim(m_recSelect1.Rows(0).Item("JCCollectionFee").ToString)
            strSOL = Trim(m_recSelect1.Rows(0).Item("judgmentSOL").ToString)
            strCrCountyFees = Trim(m_recSelect1.Rows(0).Item("collectionsol").ToString)

            ' Collection accounts use the collection fee, county-fee and SOL columns; judgment and
            ' solicitation keep the judgment ones.
            If rdoCollection.Checked Then
                strJudgment = strCollection
                strFee = strCrApr
                strSOL = strCrCountyFees
            End If

        End If

        ' Kept globally so FrmAccount opens on the new account.
        p_strAccountNumber = txtNewCaseNumber.Text

        ' Each apostrophe is doubled so the value can sit inside a quoted SQL literal, e.g. St.
        ' Mary's becomes St. Mary''s. The same loop is repeated for county, postfix, court and
        ' state.
        strChar = strCntyPrefix
        If InStr(strChar, "'") > 0 Then
            'replace single quote with two single quotes
            strReplaceinVal = ""
            For lngI = 1 To Len(strChar)
                strCharRe = Mid(strChar, lngI, 1)

                If strCharRe = "'" Then
                    strReplaceinVal = strReplaceinVal & "'"
                End If
                strReplaceinVal = strReplaceinVal & strCharRe
            Next lngI
            strCntyPrefix = strReplaceinVal
        End If

        strChar = strCounty
        If InStr(strChar, "'") > 0 Then
            'replace single quote with two single quotes
            strReplaceinVal = ""
            For lngI = 1 To Len(strChar)
                strCharRe = Mid(strChar, lngI, 1)

                If strCharRe = "'" Then
                    strReplaceinVal = strReplaceinVal & "'"
                End If
                strReplaceinVal = strReplaceinVal & strCharRe
            Next lngI
            strCounty = strReplaceinVal
        End If

        strChar = strCntyPostfix
        If InStr(strChar, "'") > 0 Then
            'replace single quote with two single quotes
            strReplaceinVal = ""
            For lngI = 1 To Len(strChar)
                strCharRe = Mid(strChar, lngI, 1)

                If strCharRe = "'" Then
                    strReplaceinVal = strReplaceinVal & "'"
                End If
                strReplaceinVal = strReplaceinVal & strCharRe
            Next lngI
            strCntyPostfix = strReplaceinVal
        End If

        strChar = strCourt
        If InStr(strChar, "'") > 0 Then
            'replace single quote with two single quotes
            strReplaceinVal = ""
            For lngI = 1 To Len(strChar)
                strCharRe = Mid(strChar, lngI, 1)

                If strCharRe = "'" Then
                    strReplaceinVal = strReplaceinVal & "'"
                End If
                strReplaceinVal = strReplaceinVal & strCharRe
            Next lngI
            strCourt = strReplaceinVal
        End If

        strChar = strState
        If InStr(strChar, "'") > 0 Then
            'replace single quote with two single quotes
            strReplaceinVal = ""
            For lngI = 1 To Len(strChar)
                strCharRe = Mid(strChar, lngI, 1)

                If strCharRe = "'" Then
                    strReplaceinVal = strReplaceinVal & "'"
                End If
                strReplaceinVal = strReplaceinVal & strCharRe
            Next lngI
            strState = strReplaceinVal
        End If

        ' strFee fills JC_FEE and all three percentage columns.
        strCnClause = "INSERT INTO Judgment (AccountNumber, COUNTY_PREFIX, COUNTY, COUNTY_POSTFIX,"
        strCnClause = strCnClause & " Court, State, My_FEE, JC_FEE, PercentPrincipal,"
        strCnClause = strCnClause & " PercentCreditorFees, PercentCourtCosts, SOL, DebtPool, OnlineID"
        strCnClause = strCnClause & ") VALUES ("
        strCnClause = strCnClause & "'" & p_strAccountNumber & "',"
        strCnClause = strCnClause & " '" & strCntyPrefix & "',"
        strCnClause = strCnClause & " '" & strCounty & "',"
        strCnClause = strCnClause & " '" & strCntyPostfix & "',"
        strCnClause = strCnClause & " '" & strCourt & "',"
        strCnClause = strCnClause & " '" & strState & "',"
        strCnClause = strCnClause & " '" & strJudgment & "',"
        strCnClause = strCnClause & " '" & strFee & "',"
        strCnClause = strCnClause & " '" & strFee & "',"
        strCnClause = strCnClause & " '" & strFee & "',"
        strCnClause = strCnClause & " '" & strFee & "',"
        ' Val keeps only the leading number, e.g. "6 yrs" gives 6.
        strCnClause = strCnClause & " '" & Val(strSOL) & "',"
        strCnClause = strCnClause & " '" & m_strPool & "',"
        strCnClause = strCnClause & " '" & p_strOnlineID(p_shoDataBase) & "'"
        strCnClause = strCnClause & ");"

        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        m_strSQL = strCnClause

        Call WriteData()

        ' The chosen radio button names both the sub-status and the flag column, e.g. solicitation
        ' gives "accountsubstatus = 'Solicitation', solicitation = TRUE".
        strCnClause = "UPDATE judgment SET "
        If rdoJudgment.Checked Then
            strCnClause = strCnClause & "accountsubstatus = 'Judgment', judgment"
        End If
        If rdoSolicitation.Checked Then
            strCnClause = strCnClause & "accountsubstatus = 'Solicitation', solicitation"
        End If
        If rdoCollection.Checked Then
            strCnClause = strCnClause & "accountsubstatus = 'Collection', collection"
        End If
        strCnClause = strCnClause & " = TRUE"

        strCnClause = strCnClause & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strCnClause = strCnClause & " WHERE AccountNumber = '" & p_strAccountNumber & "'"
        strCnClause = strCnClause & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        m_strSQL = strCnClause

        Call WriteData()

        ' When remarks are enabled, a blank remarks row is written through WriteDataH, and
        ' per-user markers keyed by the account number are added without a WhichTable value.
        If p_shoReviewsRemarks = 1 Then
            'save default account number in remarks table 
            strCnClause = "INSERT INTO ReviewsRemarks (AccountNumber, OnlineID"
            strCnClause = strCnClause & ") VALUES ("
            strCnClause = strCnClause & "'" & p_strAccountNumber & "',"
            strCnClause = strCnClause & " '" & p_strOnlineID(p_shoDataBase) & "'"
            strCnClause = strCnClause & ");"

            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strSQL = strCnClause

            Call WriteDataH()

            For shoI = 1 To p_shoOnlineUsers(p_shoDataBase)
                strCnClause = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor"
                strCnClause = strCnClause & ") VALUES ("
                strCnClause = strCnClause & "'" & p_strAccountNumber & "'"
                strCnClause = strCnClause & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strCnClause = strCnClause & ", '" & p_strOnlineUsers(p_shoDataBase, shoI) & "'"

                strCnClause = strCnClause & ");"

                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                m_strSQL = strCnClause

                Call WriteData()
            Next shoI

        End If

        ' Same untagged-delete then per-user insert as the preferences marker, this time keyed by
        ' account number for the judgment table.
        strTable = "judgment"
        strRecordID = p_strAccountNumber

        strCnClause = "DELETE FROM DranoRenRI"
        strCnClause = strCnClause & " WHERE RecordID = '" & strRecordID & "'"
        strCnClause = strCnClause & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCnClause = strCnClause & " AND WhichTable = '" & strTable & "'"
        strCnClause = strCnClause & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        m_strSQL = strCnClause

        Call WriteData()

        For shoI = 1 To p_shoOnlineUsers(p_shoDataBase)

            strCnClause = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strCnClause = strCnClause & ") VALUES ("
            strCnClause = strCnClause & "'" & strRecordID & "'"
            strCnClause = strCnClause & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strCnClause = strCnClause & ", '" & p_strOnlineUsers(p_shoDataBase, shoI) & "'"
            strCnClause = strCnClause & ", '" & strTable & "'"

            strCnClause = strCnClause & ");"

            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strSQL = strCnClause

            Call WriteData()
        Next shoI

        Cursor.Current = Cursors.Default

        ' Counts the new record here, before FrmAccount opens.
        p_lngAccountCount = p_lngAccountCount + 1   'will be a new record
        'used in Open_DB to figure change table
        p_shoNeedAccountCount = 1

        p_shoSeeCreditorPercent = 1

        ' If opening FrmAccount throws, the user is sent to download the report runtime and the
        ' open is tried once more after they confirm the install.
        Try
            Call CloseConnections()
            p_strFromScreen = "main"
            FrmAccount.Show()
        Catch ex As Exception
            MsgBox("There is a problem loading Crystal Reports. " & "DraraFen will direct you to a Crystal Report Runtime download. " & "Select ‘Run’ if it is one of the options given. If not, select ‘Save’ " & "and save the CRRuntime_12_3_mlb.msi file on your computer where you can " & "find it (like on your desktop). After the download is complete, run the " & "program from the saved location. If you get this error more than once, please contact: " & " support@vendor.example", MsgBoxStyle.Information)
            Try
                System.Diagnostics.Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")

                MsgBox("Click 'OK' AFTER the Crystal Reports Runtime " & "download and install is complete!", MsgBoxStyle.Information)

                Call CloseConnections()
                p_strFromScreen = "main"
                FrmAccount.Show()

            Catch ex1 As Exception
                MsgBox("There was an error starting the Crystal Report " & "Runtime download. Go to " & "http://www.vendor.example/software.html and attempt to run the Crystal " & "Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                Call CloseConnections()
                ' On a second failure the menu is left open: the sub returns before m_shoWhereToGo
                ' is set and Me.Close runs.
                FrmShutDown.Close()
                Exit Sub
            End Try
        End Try

        m_shoWhereToGo = 1   'so frmmain won't end program

        ' Marks the account being opened as newly created.
        p_shoIsNew = 1

        Me.Close()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Opens the other-addresses form with the same close-unless-kept pattern and final reset of
    ''' p_shoDontCloseMain.
    ''' </summary>
    Private Sub CmdOtherAddresses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOtherAddresses.Click
        Cursor.Current = Cursors.WaitCursor
        Call CloseConnections()

        p_shoDontCloseMain = 0

        FrmOtherAddresses.Show()

        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If


        p_shoDontCloseMain = 0


        Cursor.Current = Cursors.Default

    End Sub

End Class
