' Runs each time the main menu is shown. It resets per-visit state, loads license limits and
' sub-status choices, counts open accounts in each configured database, applies the saved colors,
' and restores the last list or search. It then checks login, update and license status before
' starting the sync timer. Up to five databases are handled by setting m_shoUseDatabase before
' each ReadData or ReadOnline call and setting it back to 0 afterwards. Results come back in
' shared tables such as m_recSelect1, which later reads overwrite, so each table is read right
' after its query. Two paths close the form early, through p_shoReLog or p_shoDoUpdate, and skip
' the steps after them.
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the form's Shown event, so it runs after the form first appears, not in Load. It can
    ''' run again later, which is why much of the state is reset here.
    ''' </summary>
    Private Sub FrmMenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Maximized

        ' Turns on the progress display for this visit. Each later block guarded by this flag
        ' writes a step marker into lblSync and then yields so the label repaints.
        p_shoLineNumber = 1

        ' Only the three company IDs tested here get the first progress text before the pull-downs
        ' are resized.
        If p_strCompanyID = p_strBrisanixID Or p_strCompanyID = p_strBrisanixTestIDHank Or p_strCompanyID = p_strBrisanixTestIDBrisanix Then
            p_shoLineNumber = 1
            ' Appends the position reported by a new stack frame built with file info. This marks
            ' which step of startup the label last reached.
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        End If

        ResizePullDowns()

        ' Lets the maximized window and the resized pull-downs paint before the long database work
        ' begins.
        Application.DoEvents()

        Dim intReply As MsgBoxResult, strReply As String

        ' Each flag marks a child form left open on a visit away from the menu. The form is closed
        ' through its default instance and the flag is cleared, so the next visit opens it fresh.
        If p_shoOpenfrmToDoList = 1 Then
            FrmToDoList.Close()
            p_shoOpenfrmToDoList = 0
        End If

        If p_shoOpenfrmWIP = 1 Then
            FrmWIP.Close()
            p_shoOpenfrmWIP = 0
        End If

        If p_shoOpenfrmMaintenance = 1 Then
            FrmMaintenance.Close()
            p_shoOpenfrmMaintenance = 0
        End If

        If p_shoOpenfrmCourtSheriff = 1 Then
            FrmCourtSheriff.Close()
            p_shoOpenfrmCourtSheriff = 0
        End If

        If p_shoOpenfrmGarnishees = 1 Then
            FrmGarnishees.Close()
            p_shoOpenfrmGarnishees = 0
        End If

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Shows the extra data button and clears Label22, for the two company IDs tested here
        ' only. An expired license hides both again further down.
        If p_strCompanyID = p_strBrisanixID Or p_strCompanyID = p_strHankID Then
            CmdMarylandData.Visible = True
            Label22.Text = ""
            Label22.Visible = True
        End If

        Application.DoEvents()

        Dim dteStartTime As DateTime, strSection As String
        Dim dteStartingTime As DateTime, strMessage As String, strTitle As String
        Dim rsdData0 As DataTable
        Dim strSQLx As String, strControl As String, strValue As String, strValue2 As String
        Dim lngWhichDatabase As Long, shoNeedToLoadAccountCount As Short, shoNeedAccountCount As Short
        Dim shoUseLO As Short, lngGetAmount As Long

        dteStartTime = DateTime.Now

        'This is to start the variables fresh when the user makes it back to the main menu again.

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Buttons stay disabled while the data below loads. EnableButtons turns them back on once
        ' the lists are filled.
        DisableButtons()
        p_shoCameFromMain = 0
        p_shoSeeCreditorPercent = 0

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        'Get the number of possible accounts we can import from package purchased.

        Cursor.Current = Cursors.WaitCursor

        strSQLx = "SELECT NumberOfAccounts, NumberOfUsers FROM ProgramSettings;"

        ' Opens the connection again only when it is closed or broken, so an open connection from
        ' an earlier visit is reused.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQLx, m_Connection)
        ' Fill adds rows to the existing table, so clearing it first keeps rows from an earlier
        ' visit out of the result.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        If m_recSelect1.Rows.Count > 0 Then
            strValue = Trim(m_recSelect1.Rows(0)("NumberOfAccounts").ToString)
            ' Val reads the leading number of the text and gives 0 for empty text. Three stored
            ' package sizes are raised to the next tier, so a stored 75 becomes 100, 125 becomes
            ' 150 and 175 becomes 200. Any other value is used as read. With no settings row, the
            ' limits keep whatever values they already had.
            p_shoMaxAccounts = Val(strValue)
            If p_shoMaxAccounts = 75 Then p_shoMaxAccounts = 100
            If p_shoMaxAccounts = 125 Then p_shoMaxAccounts = 150
            If p_shoMaxAccounts = 175 Then p_shoMaxAccounts = 200
            strValue = Trim(m_recSelect1.Rows(0)("NumberOfUsers").ToString)
            p_shoMaxUsers = Val(strValue)
        End If

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Each combo is cleared before it is filled, so showing the menu again does not duplicate
        ' entries. A blank first item allows "no sub-status".
        CboSubStatusJ.Items.Clear() : CboSubStatusJ.Items.Add("")
        CboSubStatusJ.Items.Add("Warrant-J")
        CboSubStatusJ.Items.Add("Closed-J")
        CboSubStatusJ.Items.Add("Do Not Work-J")
        CboSubStatusJ.Items.Add("Pending BK-J")
        CboSubStatusJ.Items.Add("Purged-J")
        CboSubStatusJ.Items.Add("New Account-J")
        CboSubStatusJ.Items.Add("Satisfied-J") '05.28.21

        CboSubStatusC.Items.Clear() : CboSubStatusC.Items.Add("")
        CboSubStatusC.Items.Add("Closed-C")
        CboSubStatusC.Items.Add("Do Not Work-C")
        CboSubStatusC.Items.Add("Pending BK-C")
        CboSubStatusC.Items.Add("Pending Judgment-C") '05.20.24
        CboSubStatusC.Items.Add("Purged-C")
        CboSubStatusC.Items.Add("New Account-C")
        CboSubStatusC.Items.Add("Satisfied-C")

        CboSubStatusS.Items.Clear() : CboSubStatusS.Items.Add("")
        CboSubStatusS.Items.Add("Contract Out-S")
        CboSubStatusS.Items.Add("Purged-S")

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Walks the five database slots. m_shoUseDatabase tells ReadData which database to query,
        ' and a slot with an empty or unset online ID is skipped.
        For lngWhichDatabase = 1 To 5

            m_shoUseLO(lngWhichDatabase) = p_shoUseLO(lngWhichDatabase)

            m_shoUseDatabase = lngWhichDatabase 'Set to use local/online database.

            If p_strOnlineID(lngWhichDatabase) > "" Then

                strSQLx = "SELECT UserDefinedType1, UserDefinedType2, UserDefinedType3,"
                strSQLx = strSQLx & " UserDefinedName1, UserDefinedName2, UserDefinedName3"
                strSQLx = strSQLx & " FROM PreferencesOther"
                ' SqlTextLiteral doubles any single quote in the ID, so the value stays inside the
                ' quoted SQL literal.
                strSQLx = strSQLx & " WHERE OnlineID = '" & SqlTextLiteral(p_strOnlineID(lngWhichDatabase)) & "';"

                m_shoUseDatabase = lngWhichDatabase 'Set to use local/online database.
                m_strSQL = strSQLx

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "_Other"
                ' With m_strWhichRead set to "_Other", the result is read below from
                ' m_recSelect_Other.
                ReadData()

                Dim shoUserDefinedType1 As Short, shoUserDefinedType2 As Short, shoUserDefinedType3 As Short
                Dim strUserDefinedName1 As String, strUserDefinedName2 As String, strUserDefinedName3 As String

                ' Only the first row is used. Each user-defined name is added to the combo that
                ' matches its type: 0 goes to J, 1 to C and 3 to S. Other types, and blank names,
                ' are not added. The same name defined in two databases is added once per
                ' database.
                If m_recSelect_Other.Rows.Count > 0 Then
                    strValue = Trim(m_recSelect_Other.Rows(0)("UserDefinedType1").ToString)
                    shoUserDefinedType1 = Val(strValue)
                    strValue = Trim(m_recSelect_Other.Rows(0)("UserDefinedType2").ToString)
                    shoUserDefinedType2 = Val(strValue)
                    strValue = Trim(m_recSelect_Other.Rows(0)("UserDefinedType3").ToString)
                    shoUserDefinedType3 = Val(strValue)
                    strUserDefinedName1 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName1").ToString)
                    strUserDefinedName2 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName2").ToString)
                    strUserDefinedName3 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName3").ToString)

                    'Judgment = 0, Collection = 1, Lead = 2, Solicitation = 3, Creditor = 4, Debtor = 5, Orphaned = 6

                    If shoUserDefinedType1 = 0 And strUserDefinedName1 > "" Then CboSubStatusJ.Items.Add(strUserDefinedName1)
                    If shoUserDefinedType2 = 0 And strUserDefinedName2 > "" Then CboSubStatusJ.Items.Add(strUserDefinedName2)
                    If shoUserDefinedType3 = 0 And strUserDefinedName3 > "" Then CboSubStatusJ.Items.Add(strUserDefinedName3)

                    If shoUserDefinedType1 = 1 And strUserDefinedName1 > "" Then CboSubStatusC.Items.Add(strUserDefinedName1)
                    If shoUserDefinedType2 = 1 And strUserDefinedName2 > "" Then CboSubStatusC.Items.Add(strUserDefinedName2)
                    If shoUserDefinedType3 = 1 And strUserDefinedName3 > "" Then CboSubStatusC.Items.Add(strUserDefinedName3)

                    If shoUserDefinedType1 = 3 And strUserDefinedName1 > "" Then CboSubStatusS.Items.Add(strUserDefinedName1)
                    If shoUserDefinedType2 = 3 And strUserDefinedName2 > "" Then CboSubStatusS.Items.Add(strUserDefinedName2)
                    If shoUserDefinedType3 = 3 And strUserDefinedName3 > "" Then CboSubStatusS.Items.Add(strUserDefinedName3)
                End If

                ' Counting runs on a visit from the splash screen or when another screen has set
                ' p_shoNeedAccountCount. The flag is cleared inside this block, so on a visit
                ' reached only through the flag, only the first configured slot in this loop is
                ' counted.
                If p_strFromScreen = "splash" Or p_shoNeedAccountCount = 1 Then

                    strSQLx = "SELECT AccountNumber FROM Judgment WHERE"
                    ' Counts accounts that are judgments or collections and are not closed, purged
                    ' or satisfied. A NULL flag counts as false.
                    strSQLx = strSQLx & " (Judgment = TRUE OR Collection = TRUE)"
                    strSQLx = strSQLx & " AND (Closed = false OR Closed IS NULL)"
                    strSQLx = strSQLx & " AND (Purged = false OR Purged IS NULL)"
                    strSQLx = strSQLx & " AND (Satisfied = false OR Satisfied IS NULL)"
                    strSQLx = strSQLx & " AND OnlineID = '" & SqlTextLiteral(p_strOnlineID(lngWhichDatabase)) & "';"

                    m_shoUseDatabase = lngWhichDatabase 'Set to use local/online database.
                    m_strSQL = strSQLx

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadData()
                    ' The row count is the account count for this slot. Slot 1's count is also
                    ' published in p_lngAccountCount.
                    m_lngAccountCount(lngWhichDatabase) = m_recSelect1.Rows.Count

                    If lngWhichDatabase = 1 Then
                        p_lngAccountCount = m_recSelect1.Rows.Count
                    End If

                    p_shoNeedAccountCount = 0

                    'Update RPSUsers. This will have the count refresh when any user logs in.

                    strSQLx = "UPDATE RPSUsers SET NumberOfAccounts = ?"
                    strSQLx = strSQLx & ", InfoChanged = 'True'"

                    If lngWhichDatabase = 1 Then
                        strSQLx = strSQLx & ", LastLocalLogin = ?"
                    Else
                        strSQLx = strSQLx & ", LastOnlineLogin = ?"
                    End If

                    strSQLx = strSQLx & " WHERE CompanyID = ?;"

                    CheckInternet4()

                    ' This update goes through the separate connection 4, which is reopened if it
                    ' is closed or broken.
                    If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()

                    m_command4.CommandText = strSQLx
                    m_command4.Parameters.Clear()
                    ' OleDb binds "?" markers by position, not by name. The three values must
                    ' therefore be added in the same order as the markers: count, login time,
                    ' company. Str puts a leading space on a positive number, which Trim removes,
                    ' so 42 is sent as "42".
                    m_command4.Parameters.AddWithValue("@NumberOfAccounts", Trim(Str(m_lngAccountCount(lngWhichDatabase))))
                    ' CStr formats the handler's start time with the current culture, so every
                    ' slot written in one visit gets the same stamp.
                    m_command4.Parameters.AddWithValue("@LastLogin", CStr(dteStartTime))
                    m_command4.Parameters.AddWithValue("@CompanyID", p_strOnlineID(lngWhichDatabase))
                    Try
                        m_command4.ExecuteNonQuery()
                    Finally
                        ' Finally clears the parameters even when the update throws, so the shared
                        ' command carries no stale values. The exception still propagates out of
                        ' this handler.
                        m_command4.Parameters.Clear()
                    End Try

                End If

            End If

            m_shoUseDatabase = 0 'Return to default of working on Online AS/400 database.
        Next

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' If the loop above counted any slot, it has already set p_shoNeedAccountCount back to 0.
        ' In that case only a visit from the splash screen reaches GetAmountDue here.
        If p_strFromScreen = "splash" Or p_shoNeedAccountCount = 1 Then
            GetAmountDue()
        End If

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Reads all preferences for the company's own ID, forcing the local database no matter
        ' which slots are configured.
        strSQLx = "SELECT PreferencesOther.* FROM PreferencesOther WHERE OnlineID = '" & SqlTextLiteral(p_strCompanyID) & "';"

        m_shoUseDatabase = 1 'Force local.

        m_strSQL = strSQLx

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        m_shoUseDatabase = 0 'Return to default of working on Online AS/400 database.

        ' Case-number prefix and next number, plus the three color choices, are kept in form
        ' fields for the steps below. Without a preferences row, they keep their earlier values.
        If m_recSelect1.Rows.Count > 0 Then
            m_strNextColCase = Trim(m_recSelect1.Rows(0)("nextcolcasenumber").ToString)
            m_strColPrefix = Trim(m_recSelect1.Rows(0)("colcasenumberprefix").ToString)
            m_strDefaultColor = Trim(m_recSelect1.Rows(0)("DefaultColor").ToString)
            m_strColor = Trim(m_recSelect1.Rows(0)("MoveColor").ToString)
            m_strFontColor = Trim(m_recSelect1.Rows(0)("FontColor").ToString)
            If p_strFromScreen = "splash" Then
                ' The default list is applied only on the first visit from the splash screen. On
                ' later visits the user's last list is kept.
                p_strLastList = Trim(m_recSelect1.Rows(0)("DefaultList").ToString)
                ' This check ignores case, and the list test below compares with case, so a
                ' stored "Main" in any case is set to "main" to match there. Any name other than
                ' these four becomes "main".
                If UCase(p_strLastList) <> UCase("judgment") And UCase(p_strLastList) <> UCase("solicitation") _
                  And UCase(p_strLastList) <> UCase("Collection") And
                  UCase(p_strLastList) <> UCase("main") Then p_strLastList = "main" ' 10.05.21
                If UCase(p_strLastList) = UCase("main") Then p_strLastList = "main"
            End If
        End If

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Marks later visits as coming from the main menu, so splash-only steps such as loading
        ' the default list are skipped next time.
        p_strFromScreen = "main"

        'Default back to main page.

        If p_strLastList = "main" Or p_strLastList = "creditors" Or p_strLastList = "debtors" Or p_strLastList = "leads" _
           Or p_strLastList = "orphaned" Then '12/03/21

            ' For the main-style lists, filling is skipped while a search is pending. The saved
            ' search further down fills the list itself. These list names are compared with exact
            ' case.
            If p_strLastSearch = "" Then
                m_shoFindCreditor = 0
                Populate_Main()
            End If

        Else
            ' Any other list name, such as judgment, solicitation or collection, is filled by
            ' Populate_Other.
            Populate_Other()

        End If

        p_strLastCameFrom = ""

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        lblLicense.Visible = False
        lblSystem.Text = "Your Software Version Date Is:  " & p_strVersion
        lblSystem.Visible = True

        ' Re-enables the buttons disabled at the start. The license check below can disable some
        ' of them again.
        EnableButtons()

        'Check to see if you have used up the months with maintenance or the license has expired.

        If p_shoDeadManSwitch = 0 Then

            ' Once the expiry date has passed, the working buttons and lists are disabled and some
            ' controls hidden. cmdLicensing is not among them, so the user can still reach the
            ' licensing options named in the message.
            If Today > p_strExpirationDate Then 'use this date as the most current since it is the last one we updated to.
                CmdToDoList.Enabled = False
                CmdWIP.Enabled = False
                CmdMaintenance.Enabled = False
                CmdPhoneDialer.Enabled = False
                cmdUsers.Enabled = False
                cmdFind.Enabled = False
                cmdAdmin.Enabled = False
                cmdPreferences.Enabled = False
                cmdStats.Enabled = False
                cmdImport.Enabled = False
                cmdFindCaseNumber.Enabled = False
                cmdChangeNumber.Enabled = False
                cmdNewCaseNumber.Enabled = False
                cmdLeads.Enabled = False
                cmdNewLead.Enabled = False
                cmdSearch.Enabled = False
                CmdQuickCollection.Enabled = False
                lstSearch.Enabled = False
                LstMain.Enabled = False
                lstMain1.Enabled = False
                cmdFindCaseNumber.Visible = False
                cmdNewCaseNumber.Visible = False
                CmdMarylandData.Visible = False
                Label22.Visible = False
                CmdCancelUpdate.Visible = False ' 11.05.23
                MsgBox("Software license expired: " & CDate(p_strExpirationDate) & ". Click 'Licensing' button for options.") ' 05.10.23
            End If

            If p_shoLineNumber = 1 Then
                lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If

            ' The remaining days are counted from today to the expiry date. For an expiry five
            ' days away, DateDiff gives 5 and the label reads "...in just 5 days". The plural "s"
            ' is added only above 1, so an expiry today reads "0 day".
            If Today <= CDate(p_strExpirationDate) Then
                lngGetAmount = DateDiff(DateInterval.Day, Today, CDate(p_strExpirationDate))

                If lngGetAmount <= 6 Then
                    lblSystem.Visible = False
                    lblLicense.Visible = True
                    strValue = "Software license will expired on  " & CDate(p_strExpirationDate)
                    strValue = strValue & "  in just " & lngGetAmount & " day"
                    If lngGetAmount > 1 Then strValue = strValue & "s"
                    strValue = strValue & ". Click 'Licensing' button for more options."
                    lblLicense.Text = strValue
                End If

                ' Within three days, a message box is also shown. p_shoLicenseWarningShowed lets
                ' it appear only once while the flag stays set, even though the label appears on
                ' every visit.
                If lngGetAmount <= 3 And p_shoLicenseWarningShowed = 0 Then
                    strValue = "Software license will expired on  " & CDate(p_strExpirationDate)
                    strValue = strValue & "  in just " & lngGetAmount & " day"
                    If lngGetAmount > 1 Then strValue = strValue & "s"
                    strValue = strValue & ". Click 'Licensing' button for more options."
                    MsgBox(strValue)
                    p_shoLicenseWarningShowed = 1
                End If

            End If

        End If

        ' lngWhichDatabase is reused as a scratch number here. Val turns the stored choice into 1
        ' to 7, which picks the matching swatch button's color. Empty or out-of-range text leaves
        ' the current default color unchanged.
        lngWhichDatabase = Val(m_strDefaultColor)

        Select Case lngWhichDatabase
            Case 1
                p_clrBackColorDefault = cmdDefault1.BackColor
            Case 2
                p_clrBackColorDefault = cmdDefault2.BackColor
            Case 3
                p_clrBackColorDefault = cmdDefault3.BackColor
            Case 4
                p_clrBackColorDefault = cmdDefault4.BackColor
            Case 5
                p_clrBackColorDefault = cmdDefault5.BackColor
            Case 6
                p_clrBackColorDefault = cmdDefault6.BackColor
            Case 7
                p_clrBackColorDefault = cmdDefault7.BackColor
            Case Else
        End Select

        ' The highlight color is chosen the same way, from the cmdColor swatches.
        lngWhichDatabase = Val(m_strColor)

        Select Case lngWhichDatabase
            Case 1
                p_clrBackColorMove = cmdColor1.BackColor
            Case 2
                p_clrBackColorMove = cmdColor2.BackColor
            Case 3
                p_clrBackColorMove = cmdColor3.BackColor
            Case 4
                p_clrBackColorMove = cmdColor4.BackColor
            Case 5
                p_clrBackColorMove = cmdColor5.BackColor
            Case 6
                p_clrBackColorMove = cmdColor6.BackColor
            Case 7
                p_clrBackColorMove = cmdColor7.BackColor
            Case Else
        End Select

        ' The font color comes from the ForeColor of the same cmdDefault swatches used for the
        ' background.
        lngWhichDatabase = Val(m_strFontColor)

        Select Case lngWhichDatabase
            Case 1
                p_clrFontColorDefault = cmdDefault1.ForeColor
            Case 2
                p_clrFontColorDefault = cmdDefault2.ForeColor
            Case 3
                p_clrFontColorDefault = cmdDefault3.ForeColor
            Case 4
                p_clrFontColorDefault = cmdDefault4.ForeColor
            Case 5
                p_clrFontColorDefault = cmdDefault5.ForeColor
            Case 6
                p_clrFontColorDefault = cmdDefault6.ForeColor
            Case 7
                p_clrFontColorDefault = cmdDefault7.ForeColor
            Case Else
        End Select

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' The statement has no WHERE clause, so the three color settings are written to every row
        ' of ToApps.
        strSQLx = "UPDATE ToApps SET mw_strDefaultColor = '" & SqlTextLiteral(m_strDefaultColor) & "'"
        strSQLx = strSQLx & ", mw_strColor = '" & SqlTextLiteral(m_strColor) & "'"
        strSQLx = strSQLx & ", mw_strFontColor = '" & SqlTextLiteral(m_strFontColor) & "';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQLx
        WriteDataW()

        'Always start off with users able to import from a test/live accounts.

        If p_shoMenuAddAcc(1) = 1 Then lstNewAccount.Items.Add(p_strOnlineName(1) & Space(350) & "#1")
        If p_shoMenuAddAcc(2) = 1 Then lstNewAccount.Items.Add(p_strOnlineName(2) & Space(350) & "#2")
        If p_shoMenuAddAcc(3) = 1 Then lstNewAccount.Items.Add(p_strOnlineName(3) & Space(350) & "#3")
        If p_shoMenuAddAcc(4) = 1 Then lstNewAccount.Items.Add(p_strOnlineName(4) & Space(350) & "#4")
        If p_shoMenuAddAcc(5) = 1 Then lstNewAccount.Items.Add(p_strOnlineName(5) & Space(350) & "#5")
        ' The new-case button is enabled only when at least one slot allows adding accounts. The
        ' find button is handled the same way below.
        If lstNewAccount.Items.Count > 0 Then cmdNewCaseNumber.Enabled = True

        If p_shoMenuFind(1) = 1 Then lstFindAccount.Items.Add(p_strOnlineName(1) & Space(350) & "#1")
        If p_shoMenuFind(2) = 1 Then lstFindAccount.Items.Add(p_strOnlineName(2) & Space(350) & "#2")
        If p_shoMenuFind(3) = 1 Then lstFindAccount.Items.Add(p_strOnlineName(3) & Space(350) & "#3")
        If p_shoMenuFind(4) = 1 Then lstFindAccount.Items.Add(p_strOnlineName(4) & Space(350) & "#4")
        If p_shoMenuFind(5) = 1 Then lstFindAccount.Items.Add(p_strOnlineName(5) & Space(350) & "#5")
        If lstFindAccount.Items.Count > 0 Then cmdFindCaseNumber.Enabled = True

        ' Applies the chosen background color to each menu button listed here. The next block
        ' applies the chosen font color to the same buttons.
        cmdPreferences.BackColor = p_clrBackColorDefault
        CmdWIP.BackColor = p_clrBackColorDefault
        cmdMain.BackColor = p_clrBackColorDefault
        cmdOrphaned.BackColor = p_clrBackColorDefault
        CmdSolicitations.BackColor = p_clrBackColorDefault
        cmdJudgments.BackColor = p_clrBackColorDefault
        cmdCollections.BackColor = p_clrBackColorDefault
        CmdExit.BackColor = p_clrBackColorDefault

        cmdReset.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdReLog.BackColor = p_clrBackColorDefault ' 11.04.23
        cmdResetResolution.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdShowDranoRen.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdChecksIssued.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdSaveCheck.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdMarylandData.BackColor = p_clrBackColorDefault ' 11.04.23
        CmdCancelUpdate.BackColor = p_clrBackColorDefault ' 11.04.23

        cmdNewCaseNumber.BackColor = p_clrBackColorDefault
        cmdFindCaseNumber.BackColor = p_clrBackColorDefault
        cmdChangeNumber.BackColor = p_clrBackColorDefault
        CmdToDoList.BackColor = p_clrBackColorDefault
        cmdLicensing.BackColor = p_clrBackColorDefault
        cmdStats.BackColor = p_clrBackColorDefault
        cmdAdmin.BackColor = p_clrBackColorDefault
        cmdImport.BackColor = p_clrBackColorDefault
        cmdUpdates.BackColor = p_clrBackColorDefault
        cmdSearch.BackColor = p_clrBackColorDefault
        cmdUsers.BackColor = p_clrBackColorDefault
        cmdFind.BackColor = p_clrBackColorDefault
        cmdCourtSheriff.BackColor = p_clrBackColorDefault
        cmdOtherAddresses.BackColor = p_clrBackColorDefault
        cmdGarnishees.BackColor = p_clrBackColorDefault
        cmdCreditors.BackColor = p_clrBackColorDefault
        cmdDebtors.BackColor = p_clrBackColorDefault
        cmdLeads.BackColor = p_clrBackColorDefault
        cmdNewLead.BackColor = p_clrBackColorDefault
        CmdMaintenance.BackColor = p_clrBackColorDefault
        cmdOwedCreditors.BackColor = p_clrBackColorDefault
        CmdPhoneDialer.BackColor = p_clrBackColorDefault
        CmdQuickCollection.BackColor = p_clrBackColorDefault

        cmdPreferences.ForeColor = p_clrFontColorDefault
        CmdWIP.ForeColor = p_clrFontColorDefault
        cmdMain.ForeColor = p_clrFontColorDefault
        cmdOrphaned.ForeColor = p_clrFontColorDefault
        CmdSolicitations.ForeColor = p_clrFontColorDefault
        cmdJudgments.ForeColor = p_clrFontColorDefault
        cmdCollections.ForeColor = p_clrFontColorDefault
        CmdExit.ForeColor = p_clrFontColorDefault
        cmdReset.ForeColor = p_clrFontColorDefault
        CmdReLog.ForeColor = p_clrFontColorDefault
        cmdResetResolution.ForeColor = p_clrFontColorDefault
        CmdShowDranoRen.ForeColor = p_clrFontColorDefault
        CmdChecksIssued.ForeColor = p_clrFontColorDefault
        CmdSaveCheck.ForeColor = p_clrFontColorDefault
        CmdMarylandData.ForeColor = p_clrFontColorDefault
        CmdCancelUpdate.ForeColor = p_clrFontColorDefault
        cmdNewCaseNumber.ForeColor = p_clrFontColorDefault
        cmdFindCaseNumber.ForeColor = p_clrFontColorDefault
        cmdChangeNumber.ForeColor = p_clrFontColorDefault
        CmdToDoList.ForeColor = p_clrFontColorDefault
        cmdLicensing.ForeColor = p_clrFontColorDefault
        cmdStats.ForeColor = p_clrFontColorDefault
        cmdAdmin.ForeColor = p_clrFontColorDefault
        cmdImport.ForeColor = p_clrFontColorDefault
        cmdUpdates.ForeColor = p_clrFontColorDefault
        cmdSearch.ForeColor = p_clrFontColorDefault
        cmdUsers.ForeColor = p_clrFontColorDefault
        cmdFind.ForeColor = p_clrFontColorDefault
        cmdCourtSheriff.ForeColor = p_clrFontColorDefault
        cmdOtherAddresses.ForeColor = p_clrFontColorDefault
        cmdGarnishees.ForeColor = p_clrFontColorDefault
        cmdCreditors.ForeColor = p_clrFontColorDefault
        cmdDebtors.ForeColor = p_clrFontColorDefault
        cmdLeads.ForeColor = p_clrFontColorDefault
        cmdNewLead.ForeColor = p_clrFontColorDefault
        CmdMaintenance.ForeColor = p_clrFontColorDefault
        cmdOwedCreditors.ForeColor = p_clrFontColorDefault
        CmdPhoneDialer.ForeColor = p_clrFontColorDefault
        CmdQuickCollection.ForeColor = p_clrFontColorDefault

        ' A search saved on another screen is restored here, with its name field, status scope,
        ' creditor or debtor choice, and solicitation option. Values outside the tested numbers
        ' leave those options as they are.
        If p_strLastSearch > "" Then
            txtSearch.Text = p_strLastSearch
            If p_shoSearchName = 1 Then
                optLastName.Checked = True : optFirstName.Checked = False
            End If
            If p_shoSearchName = 2 Then
                optLastName.Checked = False : optFirstName.Checked = True
            End If
            If p_shoSearchType = 1 Then
                optActive.Checked = True : optInactive.Checked = False : optBoth.Checked = False
            End If
            If p_shoSearchType = 2 Then
                optActive.Checked = False : optInactive.Checked = True : optBoth.Checked = False
            End If
            If p_shoSearchType = 3 Then
                optActive.Checked = False : optInactive.Checked = False : optBoth.Checked = True
            End If
            If p_shoSearchDebtor = 1 Then
                rdoCreditor.Checked = False : rdoDebtor.Checked = True
            Else
                rdoDebtor.Checked = False : rdoCreditor.Checked = True
            End If
            If p_shoIncludeSolicitations = 1 Then
                ChkIncludeSolicitations.Checked = True
            Else
                ChkIncludeSolicitations.Checked = False
            End If
            ' A debtor search runs Search. A creditor search instead switches to the creditor list
            ' and fills it through Populate_Main. This is why the list fill earlier skipped
            ' main-style lists while a search was pending.
            If rdoDebtor.Checked = True Then
                Search()
            Else
                m_shoFindCreditor = 1
                p_strLastList = "creditors"
                Populate_Main()
            End If
        End If

        'Make sure you clear the last search for all procedures going back to the main menu.

        txtSearch.Text = ""
        ' The saved search is cleared after use, so returning to the menu again does not repeat
        ' it.
        p_strLastSearch = ""

        shoNeedToLoadAccountCount = 0

        If p_shoLineNumber = 1 Then
            lblSync.Text = "Synchronizing local/online Database " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If

        ' Checks each configured slot's Users row online. The flag is set when a row exists and
        ' its trimmed LoggedIn value is not exactly "Yes". A missing row leaves the flag unset.
        For lngWhichDatabase = 1 To 5

            m_shoUseDatabase = lngWhichDatabase 'Set to use local/online database.

            If p_strOnlineID(lngWhichDatabase) > "" Then

                'Check whether the user is still logged into this database.

                strSQLx = "SELECT LoggedIn FROM Users"
                strSQLx = strSQLx & " WHERE UserName = '" & SqlTextLiteral(p_strUserID(lngWhichDatabase)) & "'"
                strSQLx = strSQLx & " AND (WipeRow = False OR WipeRow IS NULL)"
                strSQLx = strSQLx & " AND OnlineID = '" & SqlTextLiteral(p_strOnlineID(lngWhichDatabase)) & "';"

                m_strSQL = strSQLx

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadOnline()

                If m_recSelect1.Rows.Count > 0 Then 'COULD JUST BE NO RECORDS FOUND.

                    strValue = Trim(m_recSelect1.Rows(0)("LoggedIn").ToString)

                    If strValue = "No" Or strValue <> "Yes" Then shoNeedToLoadAccountCount = 1

                End If

            End If

            m_shoUseDatabase = 0 'Return to default of working on Online AS/400 database.

        Next

        ' Any slot found logged out forces a restart through p_shoReLog. Closing here skips the
        ' update check, CloseConnections and the sync timer.
        If shoNeedToLoadAccountCount = 1 Then
            MsgBox("You have been logged out. DraraFen will now restart!", MsgBoxStyle.Critical)
            p_shoReLog = 1 : Me.Close() : Exit Sub
        End If

        Dim shoOwedCreditors As Short

        shoOwedCreditors = 0

        For lngWhichDatabase = 1 To 5
            If p_shoOwedCreditorShowNotice(lngWhichDatabase) = 1 And p_shoShowNotice(lngWhichDatabase) = 1 Then shoOwedCreditors = 1
        Next

        If shoOwedCreditors = 1 Then
        End If

        ' Accepting the update sets p_shoDoUpdate and closes the menu to start it. Declining still
        ' forces it when p_shoUpdateAccount is 1. Otherwise startup continues.
        If p_shoUpdateAvailable = 1 Then

            strMessage = "There is an update available for DraraFen. " &
              "Would you like to download the update now?     NOTE: " &
             "Select ‘Run’ on the download. If there is no ‘Run’ option or you continue to get this notice, select ‘Save’ and " &
             "save the DraraFenUpdate.exe program where you can find it (normally on your desktop). Double click on " &
             "DraraFenUpdate.exe to run the install program. Make sure to delete DraraFenUpdate.exe when done. " &
             "If you continue to get this notice AFTER doing an update, then this means that the update did not take. " &
             "The solution is restart your computer. The update install will NOT prompt you to " &
             "OVERWRITE existing files. If it does you are running the wrong update and say 'No'."

            strTitle = "Download Update?"

            intReply = MsgBox(strMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)

            If intReply = MsgBoxResult.Yes Then
                DisableButtons()
                m_shoWhereToGo = 0 : p_shoDoUpdate = 1 : Cursor.Current = Cursors.Default : Me.Close() : Exit Sub

            Else
                If p_shoUpdateAccount = 1 Then
                    MsgBox("DraraFen requires this latest version to run. " &
                      "DraraFen will now attempt to do the download!", MsgBoxStyle.Critical) 'program will do the download.
                    DisableButtons()
                    m_shoWhereToGo = 0 : p_shoDoUpdate = 1 : Cursor.Current = Cursors.Default : Me.Close() : Exit Sub
                End If
            End If

        End If

        ' Without any slot allowed to add accounts, both the new-case and the new-lead buttons
        ' stay disabled, even after EnableButtons.
        If lstNewAccount.Items.Count = 0 Then
            cmdNewCaseNumber.Enabled = False
            cmdNewLead.Enabled = False
        End If

        CloseConnections()

        ' Drops the step marker, leaving the plain label once startup is done.
        lblSync.Text = "Synchronizing local/online Database "

        Application.DoEvents()

        ' The sync timer starts only after all startup reads and writes, so its work does not
        ' overlap them.
        TimerSync.Enabled = True

        Cursor.Current = Cursors.Default

        txtSearch.Focus()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal. For example, A'B
    ''' becomes A''B. It is used for every value built into query text in this handler.
    ''' </summary>
    Private Shared Function SqlTextLiteral(strText As String) As String
        Return Replace(strText, "'", "''")
    End Function

End Class
