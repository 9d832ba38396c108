' Drives the DraraFen account screen through its real menu, one xUnit test per behaviour, and
' checks what the screen shows and which rows it writes to the online and local databases. Every
' test runs on a fresh instance. NewAccount fills the program's module globals for company slot 1,
' and AddFromMenu opens the account. The test then types through Leave, clicks through Click and
' reads back through Online or m_Data.Sql. While a test pumps messages, the m_Closer timer answers
' each library box or dialog with m_Answer and logs its texts into m_Messages. Dispose then tears
' down the program's forms, their timers and any processes started in the data folder, and
' restores the thread culture.
Imports System.Reflection

''' <summary>
''' DraraFen's account workspace: FrmAccount opened as the menu opens it, behind the
''' licence gate set up by DraraFenFixture. Message boxes and dialogs (the print dialog) are answered
''' with m_Answer (OK unless a test sets it) and their texts kept.
''' </summary>
Public Class FrmAccountTests
    Implements IDisposable

    ''' <summary>
    ''' Texts of the boxes the timer answered, in the order seen. Tests clear it before a step
    ''' whenever they count entries or index into it, and Last() is the box most recently closed.
    ''' </summary>
    Private ReadOnly m_Messages As New List(Of String)
    ''' <summary>
    ''' The result given to every box the timer closes. It stays as set for the rest of the test, so
    ''' a test that switches it to No or Yes answers every later box that way too.
    ''' </summary>
    Private m_Answer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' This is a WinForms timer, so it only ticks while messages are pumped, whether by WaitFor's
    ''' DoEvents or by the modal loop a box runs. Every 200 ms it answers whatever library dialog is
    ''' up.
    ''' </summary>
    Private WithEvents m_Closer As New Timer With {.Interval = 200, .Enabled = True}
    ''' <summary>
    ''' A data folder belonging to this test instance alone. NewAccount hands it to the fixture, the
    ''' Sql helpers read through it, and Dispose removes it.
    ''' </summary>
    Private ReadOnly m_Data As New DataFolder()
    ''' <summary>
    ''' Captured when the instance is built, before NewAccount switches the thread to en-US, so that
    ''' Dispose can put the runner's culture back.
    ''' </summary>
    Private ReadOnly m_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Each tick takes only the open forms whose class sits in the System.Windows.Forms namespace
    ''' itself, which leaves out every form of the program. The list is copied with ToList, so that
    ''' closing forms cannot disturb the walk.
    ''' </summary>
    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles m_Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Namespace = "System.Windows.Forms").ToList()
            ' The shown text is not read through a property. Every private string field of the box
            ' is joined with spaces, so one logged entry holds caption and message together, which
            ' is why tests match it with Contains rather than Equal.
            m_Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            ' Setting DialogResult on a modal form ends its loop, so the call that showed the box
            ' returns m_Answer to the program.
            f.DialogResult = m_Answer
        Next
    End Sub

    ''' <summary>
    ''' Calls found repeatedly until it yields a value that is not Nothing and not the Boolean
    ''' False, then returns that value. A Boolean condition therefore waits for True and a lookup
    ''' waits for an object. After 60 seconds it gives up with a TimeoutException.
    ''' </summary>
    Private Shared Function WaitFor(Of T)(found As Func(Of T)) As T
        Dim sw = Stopwatch.StartNew()
        Do
            ' DoEvents lets the screen load, the timer tick and queued events run between checks;
            ' without it the awaited form could never appear.
            Application.DoEvents()
            Dim v As T = found()
            ' Equals(False) only matches a boxed Boolean, so a value of any other type counts as
            ' found as soon as it is not Nothing.
            If v IsNot Nothing AndAlso Not v.Equals(False) Then Return v
            Threading.Thread.Sleep(20)
        Loop Until sw.ElapsedMilliseconds > 60000
        Throw New TimeoutException("not there in 60 s")
    End Function

    ''' <summary>
    ''' Sets what the splash and FrmLogin leave for the fixture's user in company slot 1, shows the
    ''' menu and adds account <paramref name="number"/> from it as a user does.
    ''' </summary>
    Private Function NewAccount(number As String, Optional preferences As String = Nothing, Optional useLO As Short = 0) As DraraFen.FrmAccount
        ' The program's amounts are written for a US machine ("$0.00").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' Points the fixture at this test's data folder before any database below is written.
        DraraFenFixture.Register(m_Data)
        ' The preferences argument carries the rest of the INSERT: more column names, the closing
        ' parenthesis, VALUES, and all values except the last one's closing quote, which the
        ' trailing "')" supplies. J8's argument, for example, ends in
        ' 'C:\DraraFen\Letters\SOA.rpt, so the statement ends in SOA.rpt').
        If preferences IsNot Nothing Then Online("INSERT INTO PreferencesOther (OnlineID, JCJudgmentFee, JCCollectionFee, " & preferences & "')")
        ' Every user row becomes TESTER and logged in; that is the name later asserts expect in
        ' DBHistory, in the reviews and on creditor locks.
        m_Data.Sql(DraraFenFixture.OnlineDb, "UPDATE Users SET UserName = 'TESTER', LoggedIn = 'Yes'")
        ' From here on, the program's globals are filled as its startup leaves them, all for
        ' company slot 1.
        DraraFen.RecoveryModule.p_strDraraFenPath = DraraFenFixture.Main
        DraraFen.RecoveryModule.p_strDraraFenPathH = "C:\DraraFen\DraraFenH.mdb"
        DraraFen.RecoveryModule.p_strCompanyID = DraraFenFixture.CompanyID
        ' Starting today with expiry 60 days out, the licence window always covers the day the
        ' test runs.
        DraraFen.RecoveryModule.p_strStartDate = Today.ToShortDateString()
        DraraFen.RecoveryModule.p_strExpirationDate = Today.AddDays(60).ToShortDateString()
        ' The layout globals get the primary screen's size, with both ratios set to 1.
        DraraFen.RecoveryModule.p_dblWhatHeight = SystemInformation.PrimaryMonitorSize.Height
        DraraFen.RecoveryModule.p_dblWhatWidth = SystemInformation.PrimaryMonitorSize.Width
        DraraFen.RecoveryModule.p_dblHeightPer = 1
        DraraFen.RecoveryModule.p_dblWidthPer = 1
        ' Slot 1 is the active company, so every per-company array below is written at index 1 to
        ' match.
        DraraFen.RecoveryModule.p_shoDataBase = 1
        ' Only the history-restore tests pass 1, because restoring needs the company to work both
        ' local and online.
        DraraFen.RecoveryModule.p_shoUseLO(1) = useLO
        DraraFen.RecoveryModule.p_shoUseLocalOnline(1) = 0
        ' No other screen is open: the admin screen, when left, sets its flag back.
        DraraFen.RecoveryModule.p_shoAdminAdmin = 0
        DraraFen.RecoveryModule.p_strOnlineID(1) = DraraFenFixture.CompanyID
        DraraFen.RecoveryModule.p_strOnlineName(1) = "Fixture Recovery"
        DraraFen.RecoveryModule.p_strOnlinePathDB(1) = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company1; User ID=u; Password=p;"
        DraraFen.RecoveryModule.p_strOnlinePathH(1) = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company1h; User ID=u; Password=p;"
        ' The user ID is the fixture's user name in upper case.
        DraraFen.RecoveryModule.p_strUserID(1) = UCase(DraraFenFixture.UserName)
        ' The company has one online user slot, and its entry is the company ID itself.
        DraraFen.RecoveryModule.p_shoOnlineUsers(1) = 1
        DraraFen.RecoveryModule.p_strOnlineUsers(1, 1) = DraraFenFixture.CompanyID
        ' Grants slot 1 every permission: each public Short() field of RecoveryModule whose name
        ' starts p_shoAcc or p_shoMenu gets 1 at index 1. Reflection picks up every array of
        ' either family without listing them, but each must already be allocated, because the
        ' value is cast and indexed directly. LocksRefuseWithoutPermissionOrCreditorOne later
        ' takes two of these back.
        For Each p In GetType(DraraFen.FrmAccount).Assembly.GetType("DraraFen.RecoveryModule").GetFields().Where(Function(x) x.FieldType Is GetType(Short()) AndAlso System.Text.RegularExpressions.Regex.IsMatch(x.Name, "^p_sho(Acc|Menu)"))
            CType(p.GetValue(Nothing), Short())(1) = 1
        Next
        ' The menu opens through the program's default instance, as the program itself does.
        ' Dispose disposes it, so the next test gets a new one.
        DraraFen.My.MyProject.Forms.FrmMenu.Show()
        Return AddFromMenu(number)
    End Function

    ''' <summary>Adds (or with <paramref name="find"/> finds) account <paramref name="number"/> from the menu.</summary>
    Private Shared Function AddFromMenu(number As String, Optional find As Boolean = False) As DraraFen.FrmAccount
        ' The menu may not be visible yet when this is called, so it is waited for.
        Dim menu = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmMenu).FirstOrDefault(Function(x) x.Visible))
        ' The case number goes into the same box a user types it in.
        menu.txtNewCaseNumber.Text = number
        ' If picks the button and Call clicks it: Find opens an existing case, while New creates
        ' one with this number.
        Call If(find, menu.cmdFindCaseNumber, menu.cmdNewCaseNumber).PerformClick()
        ' The first visible FrmAccount is returned; the wait covers the screen not yet being up
        ' when the click returns.
        Return WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmAccount).FirstOrDefault(Function(x) x.Visible))
    End Function

    ''' <summary>Raises a control's Leave as moving the focus away does.</summary>
    Private Shared Sub Leave(c As Control, text As String)
        ' The text is set first, so the Leave handlers see the typed value.
        c.Text = text
        ' OnLeave is protected, so it is reached by reflection. Invoking it runs the form's Leave
        ' handlers, the checks and formatting under test, without any change of focus.
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a button as a user does: its tab pages are brought up first.</summary>
    Private Shared Sub Click(b As Button)
        ' PerformClick does nothing for a button that cannot be selected, and a button on a tab
        ' page that is not shown is not visible. So every TabPage on the way up to the form is
        ' made the selected page of its TabControl, innermost first. The parent of a TabPage is
        ' taken to be a TabControl.
        Dim c As Control = b
        Do Until c Is Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        Loop
        b.PerformClick()
    End Sub

    <Fact>
    Public Sub DebtorListDoubleClickBringsTheListedDebtorsTab()
        ' Account numbers differ from test to test, so rows from one test never match another
        ' test's queries.
        Dim f = NewAccount("A957")
        ' Every test waits for CmdSave to become enabled before it touches the screen.
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        ' Toggling the debtor lock between the two adds lets CmdAddNew start a second debtor,
        ' typed into the slot-2 fields.
        Click(f.CmdLockUnlockDebtor)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME2.Text = "Roe"
        f.CmdSave.PerformClick()
        ' Reopened with Find, the saved account lists both debtors in lstDebtorList.
        f = AddFromMenu("A957", True)
        WaitFor(Function() f.CmdSave.Enabled)
        f.lstDebtorList.SelectedIndex = f.lstDebtorList.FindString("Roe")
        ' The True form of MouseClick is the double-click, the same as in RestoreTheOlder.
        MelvaNexStart.MouseClick(f.lstDebtorList, True)
        ' Roe was the second debtor added, so its own tab, TabDebtor2, must come up.
        Assert.Same(f.TabDebtor2, f.TbcMain.SelectedTab)
    End Sub

    <Fact>
    Public Sub GarnishmentListDoubleClickOpensTheListedGarnishment()
        Dim f = NewAccount("A958")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Each garnishment is added and saved in turn, so Bank is the one left open after the
        ' loop.
        For Each d In {"Wages", "Bank"}
            Click(f.CmdAddGarnishment)
            f.txtGarnishmentDescription.Text = d
            Click(f.cmdSaveGarnishment)
        Next
        ' The garnishment listed that is not open now: the first one saved.
        f.lstGarnishmentList.SelectedIndex = If(f.lstGarnishmentList.Items(0).ToString().EndsWith("#" & f.txtGarnishmentID.Text), 1, 0)
        MelvaNexStart.MouseClick(f.lstGarnishmentList, True)
        ' Opening from the list loads the other garnishment's fields into the same boxes.
        Assert.Equal("Wages", f.txtGarnishmentDescription.Text)
    End Sub

    <Fact>
    Public Sub J21_ExpensesRestoredFromHistory()
        ' useLO 1 is set because restoring is only offered where the company works local and
        ' online.
        Dim f = NewAccount("A959", useLO:=1)
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtExpenseAmount1, "50")
        f.CmdSave.PerformClick()
        f = AddFromMenu("A959", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' The 80 is typed but not saved here. The restore button's save makes it the current
        ' version, which leaves the saved 50 as the older one.
        Leave(f.txtExpenseAmount1, "80")
        RestoreTheOlder(f, f.lstExpenses)
        Assert.Equal("$50.00", f.txtExpenseAmount1.Text)
        f.CmdSave.PerformClick()
        ' The restored value lands in the Main database, and the column comes back as the bare
        ' number, not the currency text.
        Assert.Equal("50", m_Data.Sql(DraraFenFixture.Main, "SELECT ExpenseAmount1 FROM Expenses WHERE AccountNumber = 'A959'"))
    End Sub

    ''' <summary>Saves and lists the history as the restore button does, then double-clicks the version before the current one.</summary>
    Private Shared Sub RestoreTheOlder(f As DraraFen.FrmAccount, list As ListBox)
        ' History rows are told apart by their save time, kept to the second.
        Threading.Thread.Sleep(1100)
        ' The button saves first, then fills the history lists newest first.
        Click(f.cmdPopRestore)
        Assert.EndsWith(" - Current", list.Items(0).ToString())
        ' Index 1 is the version saved just before the current one.
        list.SelectedIndex = 1
        MelvaNexStart.MouseClick(list, True)
    End Sub

    ''' <summary>
    ''' Runs sql on the fixture's online database. Columns come back joined by "|", as the tests'
    ''' expected strings show, and a null or blank value comes back as empty.
    ''' </summary>
    Private Function Online(sql As String) As String
        Return m_Data.Sql(DraraFenFixture.OnlineDb, sql)
    End Function

    <Fact>
    Public Sub J1_NewAccountFromTheMenuOpensWithItsRowsQueuedForSync()
        Dim f = NewAccount("A100")
        WaitFor(Function() f.CmdSave.Enabled)
        Assert.Equal("A100", f.lblAccountNumber.Text)
        Assert.Equal("$0.00", f.lblCurrentBalance.Text)
        ' Opening a new account already writes its Judgment row, with sub status Solicitation,
        ' before any save.
        Assert.Equal("A100|Solicitation", Online("SELECT AccountNumber, AccountSubStatus FROM Judgment"))
        ' DBHistory gets a row for the account under the logged-in name TESTER.
        Assert.Equal("A100|TESTER", Online("SELECT AccountNumber, UserName FROM DBHistory"))
        ' The account's sync-queue rows for this company are joined in case-insensitive order, so
        ' the lower-case "judgment" this open writes sorts between Expenses and Payment1.
        Assert.Equal("DefinedFields Expenses judgment Payment1", Online("SELECT group_concat(WhichTable, ' ') FROM (SELECT WhichTable FROM DranoRenRI WHERE RecordID = 'A100' AND WhoFor = '" & DraraFenFixture.CompanyID & "' ORDER BY lower(WhichTable))"))
    End Sub

    <Fact>
    Public Sub J2_SaveWritesTheJudgmentAndItsHistory()
        Dim f = NewAccount("A200")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Typed through Leave, so the amount is checked and formatted as a user's entry would be.
        Leave(f.txtAmount, "1000")
        f.CmdSave.PerformClick()
        Assert.Equal("1000|Solicitation", Online("SELECT Amount, AccountSubStatus FROM Judgment WHERE AccountNumber = 'A200'"))
        ' DateOut > '' counts the history rows with a DateOut filled in, and the save leaves
        ' exactly one.
        Assert.Equal("1", Online("SELECT count(*) FROM DBHistory WHERE AccountNumber = 'A200' AND DateOut > ''"))
        Assert.Equal("DefinedFields Expenses Judgment Payment1", Online("SELECT group_concat(WhichTable, ' ') FROM (SELECT WhichTable FROM DranoRenRI WHERE RecordID = 'A200' ORDER BY WhichTable)"))
        ' The history copy goes to the local DraraFenH; JudgmentH rows are queued only for the
        ' company's other users, and the fixture's company has none.
        Assert.Equal("1 0", m_Data.Sql("C:\DraraFen\DraraFenH.mdb", "SELECT count(*) FROM Judgment WHERE AccountNumber = 'A200'") & " " &
                     Online("SELECT count(*) FROM JudgmentH WHERE AccountNumber = 'A200' AND WhoFor = '" & DraraFenFixture.CompanyID & "'"))
        ' The whole flow, from open to save, raised no box.
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub AmountsAndDatesAreCheckedOnLeaveAndTheBalanceFollows()
        Dim f = NewAccount("A300")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Boxes raised while loading are dropped, so the indexes below count only this test's
        ' boxes.
        m_Messages.Clear()
        Leave(f.txtAmount, "1000")
        ' The 1000 is rewritten as en-US currency, and the balance picks it up straight away.
        Assert.Equal("$1,000.00", f.txtAmount.Text)
        Assert.Equal("$1,000.00", f.lblCurrentBalance.Text)
        Leave(f.txtPayment1, "abc")
        ' The invalid currency raises a box, which the timer answers and logs.
        WaitFor(Function() m_Messages.Count)
        Assert.Contains("abc is not a valid currency", m_Messages(0))
        ' A refused value is cleared, not kept.
        Assert.Equal("", f.txtPayment1.Text)
        Leave(f.txtClosedDate, "13/45/2020")
        WaitFor(Function() m_Messages.Count > 1)
        Assert.Contains("13/45/2020 is not a valid date", m_Messages(1))
        Assert.Equal("", f.txtClosedDate.Text)
        ' An ISO date is accepted and rewritten in the en-US short form, month first.
        Leave(f.txtClosedDate, "2020-01-02")
        Assert.Equal("1/2/2020", f.txtClosedDate.Text)
        ' The memo list is filled by hand. Picking an entry of the form "name $amount" splits it:
        ' the memo gets the name without the price, and the amount gets the price as currency.
        f.cboNonExpenseMemo01.Items.Add("Filing fee $25.00")
        f.cboNonExpenseMemo01.SelectedIndex = 0
        Assert.Equal("$25.00", f.txtNonExpenseAmount1.Text)
        Assert.Equal("Filing fee", f.txtNonExpenseMemo1.Text)
        ' Only the two refusals raised boxes; the accepted entries raised none.
        Assert.Equal(2, m_Messages.Count)
    End Sub

    <Fact>
    Public Sub J3_RecordPaymentPaysInterestFirstAndTheRowFallingOffGoesToPayment2()
        Dim f = NewAccount("A400")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtInterestDate, "1/1/2020")
        Leave(f.txtAPR, "10")
        Leave(f.txtAmount, "1000")
        ' Five payments of 100, dated 2/1 to 2/5. Only the first is checked on screen; the save
        ' afterwards shows where the fifth pushed the first.
        For i = 1 To 5
            Leave(f.txtDate1, "2/" & i & "/2020")
            Leave(f.txtPayment1, "100")
            ' Recording moves the entry down to slot 2 and clears slot 1 for the next payment.
            f.CmdRecordPayment.PerformClick()
            If i > 1 Then Continue For
            ' 31 days at 10% on 1,000 is 8.49 of interest; the rest of the 100 pays principal,
            ' which draws 10% from then to today.
            Dim principal As Decimal = 1000D - (100D - 1000D * 0.1D * 31 / 365)
            ' 1000 × 0.1 × 31 / 365 = 8.4932, so principal is 1000 − 91.5068 = 908.4932. The
            ' expected balance adds 10% simple interest on that from 2/1/2020 to today, rounded by
            ' FormatCurrency.
            Assert.Equal(FormatCurrency(principal + principal * 0.1D * (Today - #2/1/2020#).Days / 365), f.lblCurrentBalance.Text)
            ' Slot 2 now holds the 100 dated 2/1/2020, and slot 1 shows $0.00.
            Assert.Equal("$100.00 2/1/2020 $0.00", f.txtPayment2.Text & " " & f.txtDate2.Text & " " & f.txtPayment1.Text)
        Next
        f.CmdSave.PerformClick()
        ' The fifth payment pushes the oldest row off the five slots into Payment2, with the
        ' interest it paid, queued for the company's one user.
        Assert.Equal("100|8.49315068493151|100|100", Online("SELECT SavedPayments, SavedInterest, LastPayment2, LastPayment5 FROM Payment1 WHERE AccountNumber = 'A400'"))
        Assert.Equal("A400|100|8.49315068493151", Online("SELECT AccountNumber, Payment, AppInterest FROM Payment2"))
        ' Exactly one Payment2 row is queued for sync.
        Assert.Equal("1", Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'Payment2'"))
    End Sub

    <Fact>
    Public Sub J4_CancelClosesToTheMenuAndDeleteRemovesTheAccount()
        Dim f = NewAccount("A500")
        WaitFor(Function() f.CmdSave.Enabled)
        ' A change left unsaved: No keeps the screen open, Yes closes it, neither saves.
        Leave(f.txtAmount, "500")
        m_Answer = DialogResult.No
        f.CmdCancel.PerformClick()
        ' No leaves the form undisposed with cmdNext still hidden, and the unsaved change keeps
        ' Save enabled.
        Assert.False(f.IsDisposed Or f.cmdNext.Visible)
        Assert.True(f.CmdSave.Enabled)
        ' The question is matched in the joined log, whichever box it came in.
        Assert.Contains("Are you sure you want to exit without saving", String.Join(" ", m_Messages))
        m_Answer = DialogResult.Yes
        f.CmdCancel.PerformClick()
        Assert.True(f.IsDisposed)
        ' Amount is empty because the 500 was never written.
        Assert.Equal("", Online("SELECT Amount FROM Judgment WHERE AccountNumber = 'A500'"))
        ' Closing without saving still stamps DateOut on the history row.
        Assert.Equal("1", Online("SELECT count(*) FROM DBHistory WHERE AccountNumber = 'A500' AND DateOut > ''"))
        f = AddFromMenu("A501")
        WaitFor(Function() f.CmdSave.Enabled)
        ' The delete button shows once the account is marked purged through its sub status.
        f.cboSubStatusS.SelectedItem = "Purged-S"
        ' The Purged-S sub status sets both the Solicitation and Purged buttons and brings up the
        ' delete button.
        Assert.True(f.rdoSolicitation.Checked And f.rdoPurged.Checked And f.cmdDeleteAccount.Visible)
        f.cmdDeleteAccount.PerformClick()
        Assert.True(f.IsDisposed)
        ' Judgment and Payment1 keep only A500's rows, and the delete of A501 is queued in
        ' DranoRenDeleteA for this company. The expected string is the three results joined with
        ' spaces.
        Assert.Equal("A500 A500 A501|" & DraraFenFixture.CompanyID, Online("SELECT group_concat(AccountNumber, ' ') FROM Judgment") & " " &
                     Online("SELECT group_concat(AccountNumber, ' ') FROM Payment1") & " " & Online("SELECT AccountNumber, WhoFor FROM DranoRenDeleteA"))
    End Sub

    <Fact>
    Public Sub J5_DebtorAndCreditorAddedToTheAccountAndRemoved()
        Dim f = NewAccount("A600")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        ' The new debtor's ID is read off the form, where it appears as soon as the debtor is
        ' added.
        Dim debtor As String = f.txtIdNumber1.Text
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_FIRST_NAME1.Text = "Jane"
        Click(f.cmdAddNewCreditor1)
        f.txtC_CreditorsIDName1.Text = "Acme Bank"
        ' The note is only spaces and a line break.
        f.txtNewNotes1.Text = "  " & vbNewLine
        f.CmdSave.PerformClick()
        ' The creditor's ID is made by the save, so it is looked up by name.
        Dim creditor As String = Online("SELECT IdNumber FROM Creditors WHERE C_CreditorsIDName = 'Acme Bank'")
        ' The calling list's LastDate and RecNum are left alone by a save from the menu, and a
        ' blank note stamps nothing into the remarks.
        Assert.Equal("Doe|Jane||| A600|" & debtor & " " & creditor, Online("SELECT D_LAST_NAME, D_FIRST_NAME, LastDate, RecNum, Remarks FROM Debtors WHERE IdNumber = '" & debtor & "'") & " " &
                     Online("SELECT AccountNumber, IdNumber FROM DebtorIndex") & " " & Online("SELECT CreditorID FROM Judgment"))
        f = AddFromMenu("A600", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' Reopened, the account shows its creditor 1.
        Assert.Equal("Acme Bank", f.txtC_CreditorsIDName1.Text)
        ' Opened with no holder, the creditor is claimed for this user.
        Assert.Equal("TESTER", Online("SELECT WhoOpened FROM Creditors WHERE IdNumber = '" & creditor & "'"))
        f.lstDebtorList.SelectedIndex = 0
        ' Removes the debtor selected in lstDebtorList, the only one on the account.
        Click(f.cmdRemove)
        Click(f.cmdRemoveCreditor1)
        f.CmdSave.PerformClick()
        ' The debtor's link is flagged for deletion, the creditor left the account and, on no
        ' other account, becomes a lead; both changes are queued for sync.
        Assert.Equal("1 | 1 debtorindex Creditors", Online("SELECT NeedDelete FROM DebtorIndex") & " |" & Online("SELECT CreditorID FROM Judgment") & " " &
                     Online("SELECT IsLead FROM Creditors") & " " & Online("SELECT group_concat(WhichTable, ' ') FROM DranoRenRI WHERE WhichTable IN ('debtorindex', 'Creditors')"))
    End Sub

    <Fact>
    Public Sub J6_ExpensesAndChargesAddToTheBalanceAsTheirFlagsSay()
        Dim f = NewAccount("A700")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        ' Reads, in order, total expenses, total non-expenses, charged expenses, court costs owed
        ' and the current balance.
        Dim totals = Function() String.Join(" ", f.lblTotalExpenses.Text, f.lblTotalNonExpenses.Text, f.lblTotalChargeExpenses.Text, f.lblOwedCourtCosts1.Text, f.lblCurrentBalance.Text)
        f.cboExpenseMemo01.Items.Add("Filing fee $50.00")
        f.cboExpenseMemo01.SelectedIndex = 0
        ' 1,000 + 50 = 1,050.
        Assert.Equal("$50.00 $0.00 $0.00 $0.00 $1,050.00", totals())
        ' Charged to the creditor, the expense moves to the court costs owed.
        f.chkChargeOJC01.Checked = True
        Assert.Equal("$0.00 $0.00 $50.00 $50.00 $1,050.00", totals())
        ' A non-expense charge counts in the balance only with AddFees.
        f.cboNonExpenseMemo01.Items.Add("Service $25.00")
        f.cboNonExpenseMemo01.SelectedIndex = 0
        ' The 25 shows under non-expenses only, so the balance stays 1,050.
        Assert.Equal("$0.00 $25.00 $50.00 $50.00 $1,050.00", totals())
        f.chkAddFees.Checked = True
        ' With AddFees, the 25 also counts in total expenses and in the balance: 1,050 + 25 =
        ' 1,075.
        Assert.Equal("$25.00 $25.00 $50.00 $50.00 $1,075.00", totals())
        f.chkChargeOJC19.Checked = True
        ' Charging flag 19 moves the 25 as well: charged expenses and court costs owed become 50 +
        ' 25 = 75, and the balance is unchanged.
        Assert.Equal("$0.00 $0.00 $75.00 $75.00 $1,075.00", totals())
        f.CmdSave.PerformClick()
        ' The saved row pairs NonExpenseAmount1 with ChargeOJC19, and the charged total is 75.
        Assert.Equal("50|1|25|1|75", Online("SELECT ExpenseAmount1, ChargeOJC01, NonExpenseAmount1, ChargeOJC19, TotalChargeExpenses FROM Expenses WHERE AccountNumber = 'A700'"))
    End Sub

    <Fact>
    Public Sub J7_AttachedDocumentCopiedIntoTheFolderAndDeleteQueued()
        ' The company's document folder, as FrmLogin reads it from DocPaths.
        DraraFen.RecoveryModule.p_strAttDocsPath(1) = "C:\DraraFen\AttDocs"
        Dim f = NewAccount("A800")
        WaitFor(Function() f.CmdSave.Enabled)
        ' The file to attach is written into the data folder.
        Dim picked As String = Path.Combine(m_Data.Dir, "lease.pdf")
        File.WriteAllText(picked, "lease")
        Click(f.cmdNew1)
        f.txtLetterName1.Text = "Lease"
        f.lblLetterPath1.Text = picked ' what CmdNamePath1's file dialog leaves
        Click(f.cmdLetterSave1)
        ' The program picks the stored file name, so it is read back from the online row.
        Dim stored As String = Online("SELECT OnlineDocName FROM AttachedDocuments WHERE DocName = 'Lease' AND AccountNumber = 'A800'")
        ' The copy is looked for under the data folder, at the document path plus the stored name.
        Dim copy As String = Path.Combine(m_Data.Dir, "C:\DraraFen\AttDocs\" & stored)
        Assert.Equal("lease", File.ReadAllText(copy))
        Assert.Equal(1, f.lstDocList1.Items.Count)
        f.lstDocList1.SelectedIndex = 0
        ' A single click just selects the document for the delete button.
        MelvaNexStart.MouseClick(f.lstDocList1)
        Click(f.cmdDelete1)
        ' The delete removes the copy from the folder at once.
        Assert.False(File.Exists(copy))
        ' DocDelete in the Main database gets the document path with a delete date three days
        ' after today, and the online row is flagged NeedDelete; the expected string joins both
        ' results.
        Assert.Equal("C:\DraraFen\AttDocs\" & stored & "|" & Today.AddDays(3).ToString("yyyy-MM-dd") & " 1", m_Data.Sql(DraraFenFixture.Main, "SELECT DocName, date(DeleteDate) FROM DocDelete") & " " &
                     Online("SELECT NeedDelete FROM AttachedDocuments"))
    End Sub

    <Fact>
    Public Sub J8_StatementOfAccountSavedAndPrinted()
        ' The preferences text closes the INSERT that NewAccount starts, giving judgment and
        ' collection fees of 0 and the statement report's path.
        Dim f = NewAccount("A900", "JCStatementOfAccount) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\SOA.rpt")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        Click(f.cmdStatementOfAccount1)
        ' Printed.txt in the data folder holds one line per print call, and three are expected.
        Dim printed = File.ReadAllLines(Path.Combine(m_Data.Dir, "Printed.txt"))
        Assert.Equal(3, printed.Length)
        ' The second line prints the configured report: one copy, collated, pages 0-0.
        Assert.EndsWith("PrintToPrinter report=C:\DraraFen\Letters\SOA.rpt copies=1 collated=True pages=0-0", printed(1))
        ' Setting the default printer comes first.
        Assert.Contains("SetDefaultPrinter", printed(0))
        ' The record is saved before it prints.
        Assert.Equal("1000", Online("SELECT Amount FROM Judgment WHERE AccountNumber = 'A900'"))
    End Sub

    <Fact>
    Public Sub InterestSimpleOrCompoundAndAPaymentPaysFeesThenInterestThenPrincipal()
        Dim f = NewAccount("A910")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Interest starts 70 days ago, counted from today, so the expectations hold whatever day
        ' the test runs.
        Leave(f.txtInterestDate, Today.AddDays(-70).ToShortDateString())
        ' 36.5% over 365 days is exactly 0.1% a day.
        Leave(f.txtAPR, "36.5")
        Leave(f.txtAmount, "1000")
        Leave(f.txtCourtCost, "25")
        ' OJCFees is set through Text alone, yet it still counts in the 1,245 below.
        f.txtOJCFees.Text = "50"
        f.cboExpenseMemo01.Items.Add("Search $100.00")
        f.cboExpenseMemo01.SelectedIndex = 0
        Dim owed = Function() String.Join(" ", f.lblPrincipalOwed.Text, f.lblInterestOwed.Text, f.lblCurrentBalance.Text)
        ' 70 days at 36.5% is 0.1% a day on 1,000; the fees, court cost and expense are owed too.
        Assert.Equal("$1,000.00 $70.00 $1,245.00", owed())
        ' Compounded: two 30-day months (30.00, 30.90) and 10 days on 1,060.90 (10.61).
        f.chkCompoundAPR.Checked = True
        ' 30.00 + 30.90 + 10.61 = 71.51, so the balance is 1,245 + 1.51.
        Assert.Equal("$1,000.00 $71.51 $1,246.51", owed())
        f.chkCompoundAPR.Checked = False
        ' 500 paid 30 days in: 100 recovery fees, 50 creditor fees and 25 court costs come off
        ' first, then the 30.00 interest; 295 pays principal, which draws interest for 40 days.
        Leave(f.txtDate1, Today.AddDays(-40).ToShortDateString())
        Leave(f.txtRecoveryFees1, "100")
        Leave(f.txtCreditorFees1, "50")
        Leave(f.txtCourtCosts1, "25")
        Leave(f.txtPayment1, "500")
        f.CmdRecordPayment.PerformClick()
        ' Principal is 1,000 − 295 = 705, and 40 days at 0.1% on 705 is 28.20; that makes 733.20
        ' with all the fees paid. lblTotalIntPrin2 is the 30.00 interest plus 295 principal, which
        ' is 325.
        Assert.Equal("$705.00 $28.20 $733.20 $325.00", owed() & " " & f.lblTotalIntPrin2.Text)
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub J9_GarnishmentNoteCollectorPoolAndClosureRequestSaved()
        Dim f = NewAccount("A920")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddGarnishment)
        f.txtGarnishmentDescription.Text = "Wages"
        ' A garnishment is written online as soon as it is saved, before any save of the account.
        Click(f.cmdSaveGarnishment)
        Assert.Equal("A920|Wages", Online("SELECT AccountNumber, GarnishmentDescription FROM Garnishments"))
        f.txtNewNotes.Text = "Called debtor"
        f.lstWhoAssigned.SelectedItem = "Holding C"
        ' The pool list is filled by hand with one entry.
        f.cboDebtPool.Items.Add("North") ' what PopulatePool leaves from DebtPools
        f.cboDebtPool.SelectedIndex = 0
        ' Requesting closure answers with a box ending in "Request Sent".
        Click(f.cmdRequestClose)
        Assert.Contains("Request Sent", m_Messages.Last())
        f.CmdSave.PerformClick()
        ' The new note is added to the account's remarks.
        Assert.Contains("Called debtor", Online("SELECT Remarks FROM Judgment WHERE AccountNumber = 'A920'"))
        ' The save stores the assignee, the pool and RequestClose as 1.
        Assert.Equal("Holding C|North|1", Online("SELECT WhoAssigned, DebtPool, RequestClose FROM Judgment WHERE AccountNumber = 'A920'"))
    End Sub

    <Fact>
    Public Sub J10_JudgmentRestoredFromHistory()
        ' Restoring is offered where the company works local and online.
        Dim f = NewAccount("A930", useLO:=1)
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        ' The first version written is 1000.
        f.CmdSave.PerformClick()
        f = AddFromMenu("A930", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' The 2000 is not saved here; the restore's own save makes it current.
        Leave(f.txtAmount, "2000")
        ' Newest first: the 2,000 just saved is current, then the 1,000 saved before.
        RestoreTheOlder(f, f.lstJudgment)
        Assert.Equal("$1,000.00", f.txtAmount.Text)
        f.CmdSave.PerformClick()
        ' The restored amount is what the Main database keeps after the save.
        Assert.Equal("1000", m_Data.Sql(DraraFenFixture.Main, "SELECT Amount FROM Judgment WHERE AccountNumber = 'A930'"))
    End Sub

    <Fact>
    Public Sub J11_DebtorPhonesSwappedAndTheLocksToggled()
        Dim f = NewAccount("A940")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        Dim debtor As String = f.txtIdNumber1.Text
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_PHONE11.Text = "(555) 010-1111"
        f.txtPhone1Date1.Text = "1/2/2020"
        ' With no second phone yet, its dial button copies nothing and the form stays up.
        Click(f.cmdDial21)
        f.txtD_PHONE21.Text = "(555) 020-2222"
        ' Swaps the debtor's first and second phones.
        Click(f.CmdSwap1)
        ' Locking the debtor pickers locks adding too; unlocking frees both again.
        Dim debtorLock = Function() f.cboActiveDebtor.Enabled & " " & f.cboInActiveDebtor.Enabled & " " & f.CmdAddNew.Enabled
        ' The starting state is read rather than assumed, so the asserts check that each click
        ' flips all three together.
        Dim was As Boolean = f.cboActiveDebtor.Enabled
        Click(f.CmdLockUnlockDebtor)
        Assert.Equal(String.Join(" ", Not was, Not was, Not was), debtorLock())
        Click(f.CmdLockUnlockDebtor)
        Assert.Equal(String.Join(" ", was, was, was), debtorLock())
        ' Creditor 1's lock covers its pickers and its add and remove buttons.
        was = f.cboActiveCreditor1.Enabled
        Click(f.cmdLockUnlockCreditor1)
        Assert.Equal(String.Join(" ", Not was, Not was, Not was), f.cboActiveCreditor1.Enabled & " " & f.cmdAddNewCreditor1.Enabled & " " & f.cmdRemoveCreditor1.Enabled)
        f.CmdSave.PerformClick()
        ' After the swap, the second phone is first with no date and the first phone is second
        ' with its 1/2/2020 date: the dates travel with the numbers.
        Assert.Equal("(555) 020-2222||(555) 010-1111|1/2/2020", Online("SELECT D_PHONE1, Phone1Date, D_PHONE2, Phone2Date FROM Debtors WHERE IdNumber = '" & debtor & "'"))
        ' The empty dial click and the lock toggles raised no box.
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub LocksRefuseWithoutPermissionOrCreditorOne()
        Dim f = NewAccount("A941")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Creditor 2 needs a creditor 1: its pickers stay locked.
        Click(f.cmdLockUnlockCreditor2)
        Assert.Contains("You have to have a Creditor 1 before you can have a creditor 2!", m_Messages.Last())
        Assert.False(f.cboActiveCreditor2.Enabled Or f.cboInActiveCreditor2.Enabled)
        ' Captures the debtor picker and the status button, the two states the refused clicks must
        ' leave alone.
        Dim state = Function() f.cboActiveDebtor.Enabled & " " & f.rdoJudgment.Enabled
        Dim before As String = state()
        ' Both permissions are withdrawn after the screen opened, because the lock buttons check
        ' them at the time of the click.
        DraraFen.RecoveryModule.p_shoMenuAddAcc(1) = 0
        DraraFen.RecoveryModule.p_shoAccChangeStatus(1) = 0
        Click(f.CmdLockUnlockDebtor)
        Assert.Contains("You do not have permission to add debtors!", m_Messages.Last())
        Click(f.CmdLockUnlock)
        Assert.Contains("You do not have permission to change the account status!", m_Messages.Last())
        ' Neither refused click changed anything.
        Assert.Equal(before, state())
        ' With the permission the status lock toggles the status buttons and sub statuses.
        DraraFen.RecoveryModule.p_shoAccChangeStatus(1) = 1
        Click(f.CmdLockUnlock)
        ' Whichever way the toggle went, rdoSolicitation and the sub-status list are disabled
        ' exactly when rdoJudgment is.
        Assert.Equal(Not f.rdoJudgment.Enabled, f.rdoSolicitation.Enabled = False AndAlso f.cboSubStatusS.Enabled = False)
        ' Three boxes in all: creditor 2 and the two refused permissions.
        Assert.Equal(3, m_Messages.Count)
    End Sub

    <Fact>
    Public Sub J12_CheckIssuedSavedListedAndRemoved()
        Dim f = NewAccount("A942")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Only the check steps' boxes are counted.
        m_Messages.Clear()
        Click(f.cmdChecksIssued)
        ' The checks button brings up Panel5, where a check is entered.
        Assert.True(f.Panel5.Visible)
        f.txtCheckMemo.Text = "O'Neil refund"
        Click(f.cmdSaveCheck)
        ' A check without a date is refused.
        Assert.Contains("You need to have a check date!", m_Messages.Last())
        f.txtCheckDate.Text = "3/4/2020"
        Click(f.cmdSaveCheck)
        Dim id As String = Online("SELECT RecordID FROM ChecksIssued")
        ' The memo is stored with its apostrophe intact, the date as a full date-time, and the
        ' check is queued for sync by its RecordID.
        Assert.Equal("A942|2020-03-04 00:00:00|O'Neil refund 1", Online("SELECT AccountNumber, CheckDate, CheckMemo FROM ChecksIssued") & " " &
                     Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'ChecksIssued' AND RecordID = '" & id & "'"))
        Assert.Equal(1, f.lstChecks.Items.Count)
        ' The list item shows the date, six spaces, then the memo.
        Assert.StartsWith("3/4/2020      O'Neil refund", f.lstChecks.Items(0).ToString())
        ' The entry fields clear after a save.
        Assert.Equal("", f.txtCheckMemo.Text)
        f.lstChecks.SelectedIndex = 0
        Click(f.cmdDeleteCheck)
        ' The removal question names the listed item and is answered with OK.
        Assert.Contains("Do you want to remove 3/4/2020      O'Neil refund?", m_Messages.Last())
        ' The check is flagged NeedDelete rather than deleted, one queue row remains, and the list
        ' is empty.
        Assert.Equal("1 1 0", Online("SELECT NeedDelete FROM ChecksIssued") & " " &
                     Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'ChecksIssued'") & " " & f.lstChecks.Items.Count)
    End Sub

    <Fact>
    Public Sub J13_MotionSavedListedReopenedAndRemoved()
        Dim f = NewAccount("A943")
        WaitFor(Function() f.CmdSave.Enabled)
        ' With no motion type to pick, the motion is refused.
        Click(f.cmdMotionNew)
        f.txtMotionNotes.Text = "Filed"
        Click(f.cmdMotionSave)
        Assert.Contains("You need to have a Motion / Action Type selected", m_Messages.Last())
        ' This debtor, saved as Jane Doe, is the name the motion later stores as JDName.
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_FIRST_NAME1.Text = "Jane"
        f.CmdSave.PerformClick()
        ' The motion type is inserted online and the account reopened, so the type picker lists
        ' it.
        Online("INSERT INTO MotionTypes (OnlineID, RecordID, MotionName, MotionShortName, MotionDateName1) VALUES ('" & DraraFenFixture.CompanyID & "', 'MT1', 'Motion to Compel', 'Compel', 'Hearing')")
        f = AddFromMenu("A943", True)
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.cmdMotionNew)
        f.cboMotionType.SelectedIndex = 0
        ' Picking the type fills the name, short name, type RecordID and the first date's caption
        ' from the MotionTypes row.
        Assert.Equal("Motion to Compel|Compel|MT1|Hearing", String.Join("|", f.lblMotionName.Text, f.txtMotionShortName.Text, f.txtMotionTypeRI.Text, f.lblMotionDate1.Text))
        f.cboMotionJDNames.SelectedIndex = 0
        Dim start As String = Today.AddDays(-10).ToShortDateString()
        Leave(f.txtMotionStartDate, start)
        ' The ISO date is accepted like any other.
        Leave(f.txtMotionDate1, Today.AddDays(20).ToString("yyyy-MM-dd"))
        f.txtMotionNotes.Text = "Filed"
        f.chkMotionActive.Checked = True
        Click(f.cmdMotionSave)
        Dim id As String = Online("SELECT RecordID FROM Motions")
        ' LastWorkedDate is today, stamped by the save, and the motion is queued for sync by its
        ' RecordID.
        Assert.Equal("A943|Motion to Compel|Compel|Jane Doe|Filed|1|MT1|" & Today.AddDays(20).ToString("yyyy-MM-dd") & "|" & Today.ToString("yyyy-MM-dd") & " 1",
                     Online("SELECT AccountNumber, MotionName, MotionShortName, JDName, MotionNotes, MotionActive, MotionTypeRI, date(MotionDate1), date(LastWorkedDate) FROM Motions") & " " &
                     Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'Motions' AND RecordID = '" & id & "'"))
        ' The list item starts with "Active ", seven characters, then the start date; the
        ' Substring cuts exactly that much.
        Assert.Equal("Active " & start, f.lstMotions.Items(0).ToString().Substring(0, 7 + start.Length))
        ' Saving an active motion ticks chkActiveMotion.
        Assert.True(f.chkActiveMotion.Checked)
        ' Opening the motion from the list brings its fields back.
        f.lstMotions.SelectedIndex = 0
        ' The double-click brings the saved motion back into the fields.
        MelvaNexStart.MouseClick(f.lstMotions, True)
        Assert.Equal("Filed|" & id & "|Hearing", String.Join("|", f.txtMotionNotes.Text, f.txtMotionRI.Text, f.lblMotionDate1.Text))
        f.lstMotions.SelectedIndex = 0
        ' A single click just selects the motion for removal.
        MelvaNexStart.MouseClick(f.lstMotions)
        Click(f.cmdMotionRemove)
        ' NeedDelete is 1, the list is empty and txtMotionRI is cleared, so the expected string
        ' ends in a space.
        Assert.Equal("1 0 ", Online("SELECT NeedDelete FROM Motions") & " " & f.lstMotions.Items.Count & " " & f.txtMotionRI.Text)
        Assert.Contains("Do you want to Remove Active " & start & "  Compel", m_Messages.Last())
    End Sub

    <Fact>
    Public Sub J14_CreditorSplitSavedAndTheSecondCreditorPaid()
        Dim f = NewAccount("A944")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.cmdAddNewCreditor1)
        f.txtC_CreditorsIDName1.Text = "Acme Bank"
        f.CmdSave.PerformClick()
        ' A second creditor is inserted directly into the online table, and the account is
        ' reopened so that the pickers list it.
        Online("INSERT INTO Creditors (IdNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('C2', 'Beta Loans', 1, '" & DraraFenFixture.CompanyID & "')")
        f = AddFromMenu("A944", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' From here on, the boxes of the split and payment steps are counted.
        m_Messages.Clear()
        ' Creditor 1 can't be taken again as an other creditor.
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.StartsWith("Acme Bank"))
        Assert.Contains("You already have this person as a creditor!", m_Messages.Last())
        ' Picker items end in "#" and the creditor's ID.
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.EndsWith("#C2"))
        Assert.Equal("Beta Loans C2", f.lblCreditor2Name.Text & " " & f.txtCreditor2ID.Text)
        ' A share over 100% is cut to 100%.
        Leave(f.txtPrincipalPerC2, "150")
        Assert.Equal("100", f.txtPrincipalPerC2.Text)
        Leave(f.txtPrincipalPerC2, "25")
        Leave(f.txtOJCFeesPerC2, "10")
        Click(f.cmdSaveOtherCreditors)
        ' A split without a court costs percentage is refused.
        Assert.Contains("You need a Court Costs Percentage!", m_Messages.Last())
        Leave(f.txtCostsPerC2, "0")
        Click(f.cmdSaveOtherCreditors)
        Dim split As String = Online("SELECT RecordID FROM OtherCreditors")
        Assert.Equal("A944|C2|25|10|0 1", Online("SELECT AccountNumber, CreditorID, PercentPrincipal, PercentCreditorFees, PercentCourtCosts FROM OtherCreditors") & " " &
                     Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'OtherCreditors' AND RecordID = '" & split & "'"))
        ' The list pads "Beta Loans" with 23 spaces before the principal percentage.
        Assert.StartsWith("Beta Loans" & Space(23) & "25%", f.lstOtherCreditors.Items(0).ToString())
        ' A 200 payment on a 1,000 balance without interest owes Beta Loans its 25% share.
        Leave(f.txtAmount, "1000")
        Leave(f.txtDate1, "3/1/2020")
        Leave(f.txtPayment1, "200")
        f.CmdRecordPayment.PerformClick()
        ' 25% of 200 is 50, stored online and shown for creditor 2.
        Assert.Equal("50 $50.00", Online("SELECT OweTotal FROM OtherCreditors") & " " & f.lblOwedCreditor2.Text)
        ' The payment to the second creditor goes to CreditorsPaid under its ID and comes off its share.
        f.cboCPPay.Text = "Beta Loans"
        Leave(f.txtOJCPayment, "40")
        f.txtPaymentMemo.Text = "Share"
        Click(f.cmdSaveCreditorsPaid)
        ' A payment to a creditor without a date is refused.
        Assert.Contains("You need a payment date!", m_Messages.Last())
        Leave(f.txtOJCDate, "2020-03-04")
        Click(f.cmdSaveCreditorsPaid)
        Assert.Equal("A944|C2|3/4/2020|40|Share 1", Online("SELECT AccountNumber, CreditorID, PaymentDate, PaymentAmount, PaymentMemo FROM CreditorsPaid") & " " &
                     Online("SELECT count(*) FROM DranoRenRI WHERE WhichTable = 'CreditorsPaid'"))
        Assert.Equal(1, f.lstCreditorsPaid.Items.Count)
        ' 50 − 40 = 10 is left owed.
        Assert.Equal("10 $10.00", Online("SELECT OweTotal FROM OtherCreditors") & " " & f.lblOwedCreditor2.Text)
        ' The payment edited to 45 leaves 5 owed; removed, the whole share is owed again.
        f.lstCreditorsPaid.SelectedIndex = 0
        Click(f.cmdEditCreditorsPaid)
        ' Edit brings the payment's date, amount, memo and creditor back into the fields.
        Assert.Equal("3/4/2020 40 Share Beta Loans", String.Join(" ", f.txtOJCDate.Text, f.txtOJCPayment.Text, f.txtPaymentMemo.Text, f.cboCPPay.Text))
        Leave(f.txtOJCPayment, "45")
        Click(f.cmdSaveCreditorsPaid)
        ' count(*) − 1 is 0, so the edit rewrote the row rather than adding one; 50 − 45 = 5.
        Assert.Equal("45|0 5 $5.00", Online("SELECT PaymentAmount, count(*) - 1 FROM CreditorsPaid") & " " & Online("SELECT OweTotal FROM OtherCreditors") & " " & f.lblOwedCreditor2.Text)
        f.lstCreditorsPaid.SelectedIndex = 0
        Click(f.cmdRemoveCreditorsPaid)
        Assert.Contains("Are you sure you want to remove the following payment?", m_Messages.Last())
        ' The removed payment is flagged NeedDelete, so the whole 50 is owed again.
        Assert.Equal("1 50 $50.00", Online("SELECT NeedDelete FROM CreditorsPaid") & " " & Online("SELECT OweTotal FROM OtherCreditors") & " " & f.lblOwedCreditor2.Text)
        ' The split edited to 30% owes 60; removed, it leaves the account.
        f.lstOtherCreditors.SelectedIndex = 0
        Click(f.cmdEditOtherCreditors)
        Assert.StartsWith("25 10 0 Beta Loans", String.Join(" ", f.txtPrincipalPerC2.Text, f.txtOJCFeesPerC2.Text, f.txtCostsPerC2.Text, f.lblCreditor2Name.Text))
        Leave(f.txtPrincipalPerC2, "30")
        Click(f.cmdSaveOtherCreditors)
        ' The edited split owes 30% of 200, which is 60.
        Assert.Equal("30|60 $60.00", Online("SELECT PercentPrincipal, OweTotal FROM OtherCreditors") & " " & f.lblOwedCreditor2.Text)
        f.lstOtherCreditors.SelectedIndex = 0
        Click(f.cmdRemoveOtherCreditors)
        Assert.Contains("Are you sure you want to remove the following Creditor?Beta Loans", m_Messages.Last())
        ' The removed split is flagged, drops from the list, and nothing is owed.
        Assert.Equal("1 0 $0.00", Online("SELECT NeedDelete FROM OtherCreditors") & " " & f.lstOtherCreditors.Items.Count & " " & f.lblOwedCreditor2.Text)
        ' Taken on again and removed again, the new split is the one removed.
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.StartsWith("Acme Bank"))
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.EndsWith("#C2"))
        Leave(f.txtPrincipalPerC2, "20")
        Leave(f.txtOJCFeesPerC2, "0")
        Leave(f.txtCostsPerC2, "0")
        Click(f.cmdSaveOtherCreditors)
        Assert.Equal(1, f.lstOtherCreditors.Items.Count)
        f.lstOtherCreditors.SelectedIndex = 0
        Click(f.cmdRemoveOtherCreditors)
        ' ifnull shows a missing flag as 0, so "1 1" proves that both the old and the new split
        ' rows are flagged, and the list is empty.
        Assert.Equal("1 1 0", Online("SELECT group_concat(ifnull(NeedDelete, 0), ' ') FROM OtherCreditors") & " " & f.lstOtherCreditors.Items.Count)
        ' Seven boxes: two refused Acme picks, court costs percentage, payment date, and three
        ' removal questions.
        Assert.Equal(7, m_Messages.Count)
    End Sub

    <Fact>
    Public Sub J15_ReviewsSavedToTheJudgmentAndNoted()
        Dim f = NewAccount("A945")
        WaitFor(Function() f.CmdSave.Enabled)
        ' Only the review steps' boxes are counted, and none is expected.
        m_Messages.Clear()
        ' A standard review fills the first free description.
        f.cboStandardReviews.Items.Add("Call back") ' what the load reads from the standard reviews
        f.cboStandardReviews.SelectedItem = "Call back"
        Assert.Equal("Call back", f.txtReviewDescription1.Text)
        Dim due As String = Today.AddDays(7).ToShortDateString()
        Leave(f.txtReviewDate1, Today.AddDays(7).ToString("yyyy-MM-dd"))
        ' The ISO date is rewritten as the short date computed in due.
        Assert.Equal(due, f.txtReviewDate1.Text)
        f.cboReviewAssigned1.SelectedItem = "TESTER"
        f.txtPTPAmount1.Text = "50"
        ' A dated review with no one assigned goes to whom the account is assigned.
        f.lstWhoAssigned.SelectedItem = "Holding C"
        f.txtReviewDescription2.Text = "Check employer"
        Leave(f.txtReviewDate2, due)
        f.CmdSave.PerformClick()
        ' Both reviews are stored on the Judgment row; the second one's assignee comes from
        ' lstWhoAssigned.
        Assert.Equal(due & "|TESTER|Call back|50|" & due & "|Holding C|Check employer", Online("SELECT ReviewDate1, ReviewAssigned1, ReviewDescription1, PTPAmount1, ReviewDate2, ReviewAssigned2, ReviewDescription2 FROM Judgment WHERE AccountNumber = 'A945'"))
        Dim remarks As String = Online("SELECT Remarks FROM Judgment WHERE AccountNumber = 'A945'")
        ' Each review is stamped into the remarks as "Review:", date, assignee, description and
        ' promised amount, separated by three spaces.
        Assert.Contains("Review:  " & due & "   TESTER   Call back   50", remarks)
        Assert.Contains("Review:  " & due & "   Holding C   Check employer", remarks)
        ' Deleting a review clears it and notes the deletion.
        f = AddFromMenu("A945", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' Reopened, the review shows its assignee in the label.
        Assert.Equal("Call back TESTER", f.txtReviewDescription1.Text & " " & f.lblReviewAssigned1.Text)
        f.chkDeleteReview1.Checked = True
        f.CmdSave.PerformClick()
        ' Review 1's fields are all empty, and review 2 is untouched.
        Assert.Equal("||||Check employer", Online("SELECT ReviewDate1, ReviewAssigned1, ReviewDescription1, PTPAmount1, ReviewDescription2 FROM Judgment WHERE AccountNumber = 'A945'"))
        remarks = Online("SELECT Remarks FROM Judgment WHERE AccountNumber = 'A945'")
        Assert.Contains("Deleted: Review:  " & due & "   TESTER   Call back   50", remarks)
        ' The review left as it was is not noted again.
        Assert.Equal(1, System.Text.RegularExpressions.Regex.Matches(remarks, "Check employer").Count)
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub J16_UserFieldsAndTheLastNonExpenseChargeSaved()
        Dim f = NewAccount("A946")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        f.txtUserDefined1.Text = "Blue"
        ' These are the first and last of the user-defined fields.
        f.txtUserDefined30.Text = "Last"
        f.cboNonExpenseMemo14.Items.Add("Copies $12.50")
        ' Slot 14 is the last non-expense slot, filled by picking from a hand-filled list.
        f.cboNonExpenseMemo14.SelectedIndex = 0
        ' The picked line gives $12.50, the memo without its price, and a non-expense total of
        ' $12.50.
        Assert.Equal("$12.50 Copies $12.50", f.txtNonExpenseAmount14.Text & " " & f.txtNonExpenseMemo14.Text & " " & f.lblTotalNonExpenses.Text)
        Leave(f.txtNonExpenseDate14, "2020-05-06")
        ' The ISO date is rewritten in the short form.
        Assert.Equal("5/6/2020", f.txtNonExpenseDate14.Text)
        f.CmdSave.PerformClick()
        Assert.Equal("Blue|Last", Online("SELECT UserDefinedDF1, UserDefinedDF30 FROM DefinedFields WHERE AccountNumber = 'A946'"))
        ' The amount is stored as the number 12.5.
        Assert.Equal("12.5|Copies", Online("SELECT NonExpenseAmount14, NonExpenseMemo14 FROM Expenses WHERE AccountNumber = 'A946'"))
        f = AddFromMenu("A946", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' All four values come back on reopening.
        Assert.Equal("Blue Last $12.50 5/6/2020", String.Join(" ", f.txtUserDefined1.Text, f.txtUserDefined30.Text, f.txtNonExpenseAmount14.Text, f.txtNonExpenseDate14.Text))
    End Sub

    <Fact>
    Public Sub DeletingDebtorTwosLetterReviewKeepsDebtorOnesEdits()
        Dim f = NewAccount("A947")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        Dim first As String = f.txtIdNumber1.Text
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_FIRST_NAME1.Text = "Jane"
        Click(f.CmdLockUnlockDebtor)
        Click(f.CmdAddNew)
        Dim second As String = f.txtIdNumber2.Text
        f.txtD_LAST_NAME2.Text = "Roe"
        ' A letter review date is set for debtor 2 only.
        f.txtLetterReviewDate2.Text = Today.AddDays(5).ToShortDateString()
        f.CmdSave.PerformClick()
        ' The review is stored in DebtorLetters under debtor 2's ID.
        Assert.Equal(Today.AddDays(5).ToShortDateString(), Online("SELECT LetterReviewDate FROM DebtorLetters WHERE idnumber = '" & second & "'"))
        f = AddFromMenu("A947", True)
        WaitFor(Function() f.CmdSave.Enabled)
        Assert.Equal("Jane Roe", f.txtD_FIRST_NAME1.Text & " " & f.txtD_LAST_NAME2.Text)
        f.txtD_FIRST_NAME1.Text = "Janet"
        ' Debtor 1 is edited and debtor 2's letter review is deleted in the same save.
        f.chkDeleteD2Review.Checked = True
        f.CmdSave.PerformClick()
        ' Debtor 1 keeps Janet and has no WhoOpened, while debtor 2's LetterReviewDate is cleared:
        ' "Janet| " is "Janet|", a space, then the empty date.
        Assert.Equal("Janet| ", Online("SELECT D_FIRST_NAME, WhoOpened FROM Debtors WHERE IdNumber = '" & first & "'") & " " &
                     Online("SELECT LetterReviewDate FROM DebtorLetters WHERE idnumber = '" & second & "'"))
    End Sub

    <Fact>
    Public Sub J17_ListedDebtorJoinedAndCreditorOneSwapped()
        Dim f = NewAccount("A948")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        Dim debtor As String = f.txtIdNumber1.Text
        f.txtD_LAST_NAME1.Text = "Doe"
        Click(f.cmdAddNewCreditor1)
        f.txtC_CreditorsIDName1.Text = "Acme Bank"
        f.CmdSave.PerformClick()
        ' Acme Bank's ID, made by the save.
        Dim acme As String = Online("SELECT IdNumber FROM Creditors")
        Online("INSERT INTO Creditors (IdNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('C2', 'Beta Loans', 1, '" & DraraFenFixture.CompanyID & "')")
        ' A second account, A949, is created for linking the same debtor.
        f = AddFromMenu("A949")
        WaitFor(Function() f.CmdSave.Enabled)
        ' A debtor on another account is picked from the list and linked to this one too.
        If Not f.cboActiveDebtor.Enabled Then Click(f.CmdLockUnlockDebtor)
        f.cboActiveDebtor.SelectedItem = f.cboActiveDebtor.Items.Cast(Of String).First(Function(x) x.EndsWith("#" & debtor))
        ' The debtor is now indexed under both accounts and is not marked an orphan.
        Assert.Equal("A948 A949|0", Online("SELECT group_concat(AccountNumber, ' ') FROM DebtorIndex WHERE IdNumber = '" & debtor & "'") & "|" & Online("SELECT IsOrphan FROM Debtors"))
        ' Swapped out, a creditor on no other account becomes a lead; Acme Bank stays creditor 1.
        f.cboActiveCreditor1.SelectedItem = f.cboActiveCreditor1.Items.Cast(Of String).First(Function(x) x.EndsWith("#C2"))
        ' Picking C2 as creditor 1 loads its name.
        Assert.Equal("Beta Loans", f.txtC_CreditorsIDName1.Text)
        f.cboActiveCreditor1.SelectedItem = f.cboActiveCreditor1.Items.Cast(Of String).First(Function(x) x.StartsWith("Acme Bank"))
        Assert.Equal("Acme Bank 1", f.txtC_CreditorsIDName1.Text & " " & Online("SELECT IsLead FROM Creditors WHERE IdNumber = 'C2'"))
        f.CmdSave.PerformClick()
        ' The Judgment row still holds Acme Bank's ID after the save.
        Assert.Equal(acme, Online("SELECT CreditorID FROM Judgment WHERE AccountNumber = 'A949'"))
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub ADebtorOpenedByAnotherUserIsShownLockedAndNotWritten()
        Dim f = NewAccount("A950")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        Dim debtor As String = f.txtIdNumber1.Text
        f.txtD_LAST_NAME1.Text = "Doe"
        f.CmdSave.PerformClick()
        ' Every debtor row is marked as held by another user before the reopen.
        Online("UPDATE Debtors SET WhoOpened = 'Other'")
        f = AddFromMenu("A950", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' The holder's name shows in upper case.
        Assert.Equal("This debtor is locked by: OTHER", f.lblDebtor1.Text)
        ' The held debtor's fields open read-only.
        Assert.True(f.txtD_LAST_NAME1.ReadOnly And f.txtD_PHONE11.ReadOnly)
        f.txtD_FIRST_NAME1.Text = "Jane"
        f.CmdSave.PerformClick()
        ' The holder keeps the lock and the debtor row is left as it was.
        Assert.Equal("Doe||Other", Online("SELECT D_LAST_NAME, D_FIRST_NAME, WhoOpened FROM Debtors WHERE IdNumber = '" & debtor & "'"))
    End Sub

    <Fact>
    Public Sub PreJudgmentInterestCombinedIntoTheAmountOnce()
        Dim f = NewAccount("A951")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        f.txtPreJudgmentInterest.Text = "150"
        f.txtCreditorFees.Text = "20"
        f.txtAttorneyFees.Text = "30"
        ' Reads the amount, pre-judgment interest, both originals and the creditor fees total.
        Dim combined = Function() String.Join(" ", f.txtAmount.Text, f.txtPreJudgmentInterest.Text, f.lblOriginalAmount.Text, f.lblOriginalPreInterest.Text, f.txtOJCFees.Text)
        Click(f.cmdCombine)
        ' 1,000 + 150 = 1,150 goes into the amount and the interest becomes 0, with both originals
        ' kept. The fees are 20 creditor + 30 attorney = 50.
        Assert.Equal("$1,150.00 $0.00 $1,000.00 $150.00 $50.00", combined())
        ' With the interest combined a second click keeps the originals.
        Click(f.cmdCombine)
        Assert.Equal("$1,150.00 $0.00 $1,000.00 $150.00 $50.00", combined())
        f.CmdSave.PerformClick()
        ' The saved row keeps the combined amount and the originals side by side.
        Assert.Equal("1150|0|1000|150|50", Online("SELECT Amount, PreJudgmentInterest, OriginalAmount, OriginalPreInterest, OJCFees FROM Judgment WHERE AccountNumber = 'A951'"))
    End Sub

    <Fact>
    Public Sub J18_UserFieldsRestoredFromHistory()
        Dim f = NewAccount("A952", useLO:=1)
        WaitFor(Function() f.CmdSave.Enabled)
        f.txtUserDefined1.Text = "Blue"
        f.CmdSave.PerformClick()
        f = AddFromMenu("A952", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' The Green value is not saved here; the restore's own save makes it current.
        f.txtUserDefined1.Text = "Green"
        RestoreTheOlder(f, f.lstDefinedFields)
        ' Restoring user fields first asks, and the timer answers OK.
        Assert.Contains("Do you want to populate the User Defined fields with the backup data from", m_Messages.Last())
        Assert.Equal("Blue", f.txtUserDefined1.Text)
        f.CmdSave.PerformClick()
        ' The restored value is what the Main database keeps.
        Assert.Equal("Blue", m_Data.Sql(DraraFenFixture.Main, "SELECT UserDefinedDF1 FROM DefinedFields WHERE AccountNumber = 'A952'"))
    End Sub

    <Fact>
    Public Sub FormButtonsTakeTheClickAboveTheTabs()
        Dim f = NewAccount("A953")
        WaitFor(Function() f.CmdSave.Enabled)
        ' What a mouse click at each control's middle reaches: the control (or, while it is hidden,
        ' nothing), never the tab control.
        For Each c As Control In {f.cmdPrint, f.cmdNext, f.cmdPrevious, f.cmdDeleteAccount, f.cmdCourtsSheriffs, f.cmdOtherAddresses, f.CboAccountStatus,
                                  f.rdoClosed, f.rdoPendingBK, f.cboSubStatusJ, f.cmdReset, f.cmdViewUsers, f.cmdPaths, f.cmdCombine}
            ' The middle point is built from Left and Top, which are relative to the control's
            ' parent, so it is in form coordinates only for direct children of the form.
            ' GetChildAtPoint, skipping invisible controls, returns the visible direct child
            ' there.
            Dim hit = f.GetChildAtPoint(New Point(c.Left + c.Width \ 2, c.Top + c.Height \ 2), GetChildAtPointSkip.Invisible)
            ' On failure, the message names the control that lies on top.
            Assert.True(hit Is If(c.Visible, c, Nothing), c.Name & " is under " & hit?.Name)
        Next
    End Sub

    <Fact>
    Public Sub TenSavesWriteNoMotion()
        Dim f = NewAccount("A954")
        WaitFor(Function() f.CmdSave.Enabled)
        For i = 1 To 10
            f.CmdSave.PerformClick()
        Next
        ' Ten saves add no motion, in either the online or the Main database.
        Assert.Equal("0 0", Online("SELECT count(*) FROM Motions") & " " & m_Data.Sql(DraraFenFixture.Main, "SELECT count(*) FROM Motions"))
    End Sub

    <Fact>
    Public Sub J19_PaymentsWrittenToHistoryAndRestored()
        Dim f = NewAccount("A955", useLO:=1)
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        Leave(f.txtDate1, "2/1/2020")
        Leave(f.txtPayment1, "100")
        ' Recording moves the 100 of 2/1 to row 2 before the save.
        f.CmdRecordPayment.PerformClick()
        f.CmdSave.PerformClick()
        ' The save copies row 2's 100 into the local history database.
        Assert.Equal("100", m_Data.Sql("C:\DraraFen\DraraFenH.mdb", "SELECT LastPayment2 FROM Payment1 WHERE AccountNumber = 'A955'"))
        f = AddFromMenu("A955", True)
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtDate1, "3/1/2020")
        Leave(f.txtPayment1, "50")
        ' The second payment is recorded but not saved; the restore's own save makes it current.
        f.CmdRecordPayment.PerformClick()
        RestoreTheOlder(f, f.lstPayment1)
        ' The older version puts the 100 of 2/1 back in row 2.
        Assert.Equal("$100.00 2/1/2020", f.txtPayment2.Text & " " & f.txtDate2.Text)
        f.CmdSave.PerformClick()
        ' The restored row is what the Main database keeps.
        Assert.Equal("100", m_Data.Sql(DraraFenFixture.Main, "SELECT LastPayment2 FROM Payment1 WHERE AccountNumber = 'A955'"))
    End Sub

    <Fact>
    Public Sub J20_ScoreScreenShowsTheDebtorsCases()
        Dim f = NewAccount("A956")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        f.CmdSave.PerformClick()
        ' A Score row for the saved debtor is inserted online, under the debtor's ID read off the
        ' form.
        Online("INSERT INTO Score (IDNumber, OnlineID, CaseNumber, CaseDate, CaseType) VALUES ('" & f.txtIdNumber1.Text & "', '" & DraraFenFixture.CompanyID & "', 'CV-77', '1/2/2019', 'Civil')")
        Click(f.cmdScore1)
        ' The score screen opens on its own form, which is waited for.
        Dim score = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmScore).FirstOrDefault(Function(x) x.Visible))
        Assert.Equal("CV-77 1/2/2019", score.txtCaseNumber1.Text & " " & score.txtDate1.Text)
    End Sub

    <Fact>
    Public Sub NewDebtorsCourtNamesSavedOnTheirOwnRows()
        Dim f = NewAccount("A961")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_Name4Court1.Text = "Jane Doe"
        Click(f.CmdLockUnlockDebtor)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME2.Text = "Roe"
        f.txtD_Name4Court2.Text = "Rick Roe"
        f.CmdSave.PerformClick()
        ' One Name4Court row per debtor, sorted so the joined string is stable.
        Assert.Equal("Jane Doe Rick Roe", Online("SELECT group_concat(D_Name4Court, ' ') FROM (SELECT D_Name4Court FROM Name4Court WHERE AccountNumber = 'A961' ORDER BY D_Name4Court)"))
    End Sub

    <Fact>
    Public Sub RateChangePushedOffTheFiveRowsGoesToPayment2()
        Dim f = NewAccount("A962")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtInterestDate, "1/1/2020")
        Leave(f.txtAPR, "10")
        Leave(f.txtAmount, "1000")
        ' Four payments, saved; reopened, the rate changed to 12% with no payment, then four more
        ' payments: the last one pushes the rate change off the five rows.
        For i = 1 To 9
            ' At i = 5 no payment is typed. After the save and reopen, only the rate change is
            ' recorded, dated 2/5.
            If i = 5 Then
                f.CmdSave.PerformClick()
                f = AddFromMenu("A962", True)
                WaitFor(Function() f.CmdSave.Enabled)
                f.chkChangeRate1.Checked = True
                Leave(f.txtAPR1, "12")
            Else
                Leave(f.txtPayment1, "100")
            End If
            ' The dates run 2/1 to 2/9, one per pass.
            Leave(f.txtDate1, "2/" & i & "/2020")
            f.CmdRecordPayment.PerformClick()
        Next
        ' The row with ChangeRate set reaches Payment2, dated 2/5 with no payment and a rate of
        ' 12.
        Assert.Equal("2020-02-05 00:00:00|0|12", Online("SELECT PaymentDate, Payment, APR FROM Payment2 WHERE AccountNumber = 'A962' AND ChangeRate <> 0"))
    End Sub

    <Fact>
    Public Sub OtherCreditorEditedAheadOfAnotherOwesItsNewShare()
        Dim f = NewAccount("A963")
        WaitFor(Function() f.CmdSave.Enabled)
        For Each c In {"C2|Beta Loans", "C3|Gamma Credit"}
            Dim v = c.Split("|"c)
            Online("INSERT INTO Creditors (IdNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('" & v(0) & "', '" & v(1) & "', 1, '" & DraraFenFixture.CompanyID & "')")
        Next
        ' The save and the reopen make the pickers list the two inserted creditors.
        f.CmdSave.PerformClick()
        f = AddFromMenu("A963", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' The splits are 25% for C2 and 10% for C3, with no fees or costs.
        For Each c In {"C2|25", "C3|10"}
            f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.EndsWith("#" & c.Split("|"c)(0)))
            Leave(f.txtPrincipalPerC2, c.Split("|"c)(1))
            Leave(f.txtOJCFeesPerC2, "0")
            Leave(f.txtCostsPerC2, "0")
            Click(f.cmdSaveOtherCreditors)
        Next
        Leave(f.txtAmount, "1000")
        Leave(f.txtDate1, "3/1/2020")
        Leave(f.txtPayment1, "200")
        ' Of the 200 paid, C2 is owed 50 and C3 is owed 20.
        f.CmdRecordPayment.PerformClick()
        ' The first of the two splits edited to 30% owes 60 of the 200 paid.
        f.lstOtherCreditors.SelectedIndex = f.lstOtherCreditors.FindString("Beta Loans")
        Click(f.cmdEditOtherCreditors)
        Leave(f.txtPrincipalPerC2, "30")
        Click(f.cmdSaveOtherCreditors)
        ' C2 now owes 30% × 200 = 60 while C3 keeps its 20; the rows are sorted by CreditorID.
        Assert.Equal("C2|30|60 C3|10|20", Online("SELECT group_concat(CreditorID || '|' || PercentPrincipal || '|' || OweTotal, ' ') FROM (SELECT * FROM OtherCreditors ORDER BY CreditorID)"))
    End Sub

    <Fact>
    Public Sub AFifthPaymentThatIsNotANumberIsSavedAsNoPayment()
        Dim f = NewAccount("A967")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        ' A motion date refused as too old leaves the payments unchecked until the next save.
        Leave(f.txtMotionDate1, "1/1/1850")
        ' Payment 5 gets text that is not a number.
        f.txtPayment5.Text = "abc"
        f.CmdSave.PerformClick()
        ' The save warns that the bad field will be deleted.
        Assert.Contains("Whichever field has a bad value will be deleted", String.Join(" ", m_Messages))
        ' The payment shows as $0.00 and is saved as 0, and the balance stays at the 1,000.
        Assert.Equal("$0.00 0|1000", f.txtPayment5.Text & " " & Online("SELECT LastPayment5, CurrentBalance FROM Payment1 WHERE AccountNumber = 'A967'"))
    End Sub

    <Fact>
    Public Sub MotionNotSavedOnNewKeepsItsFields()
        Dim f = NewAccount("A964")
        WaitFor(Function() f.CmdSave.Enabled)
        Click(f.cmdMotionNew)
        f.txtMotionNotes.Text = "Filed"
        ' Saving first is asked for, but with no motion type the motion cannot be saved.
        m_Answer = DialogResult.Yes
        ' The second New asks to save the open motion first, and the timer answers Yes.
        Click(f.cmdMotionNew)
        Assert.Contains("The motion was not saved.", m_Messages.Last())
        ' The refused motion keeps its notes on screen.
        Assert.Equal("Filed", f.txtMotionNotes.Text)
    End Sub

    ''' <summary>The processes the program started in this data folder (their working folder).</summary>
    Private Function Companions() As IEnumerable(Of Integer)
        ' bash walks /proc and prints the ID of each numbered entry whose working-folder link
        ' resolves to the data folder, leaving out this test process. The trailing true keeps the
        ' exit status zero when the last check fails. The output is split on line feeds, with
        ' empties dropped, and each ID is parsed.
        Return DataFolder.Run("bash", "-c 'for p in /proc/[0-9]*; do [ ""$(readlink $p/cwd)"" = """ & m_Data.Dir & """ ] && [ ${p#/proc/} != " &
            Process.GetCurrentProcess().Id & " ] && echo ${p#/proc/}; done; true'").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList()
    End Function

    ''' <summary>
    ''' xUnit calls this after each test, on that test's own instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied because disposing forms changes OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only forms from the program's assembly are torn down here.
            If f.GetType().Assembly IsNot GetType(DraraFen.FrmAccount).Assembly Then Continue For
            ' Every Timer field, public or not, is stopped first, so none ticks on a disposed
            ' form.
            For Each t In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(x) x.FieldType Is GetType(Timer))
                CType(t.GetValue(f), Timer)?.Stop()
            Next
            ' Disposed without closing (the close paths write and open the next screen), so the
            ' program's default instances start afresh in the next test.
            f.Dispose()
        Next
        ' Processes left running in the data folder would outlive the test, so they are killed
        ' before the folder is removed.
        For Each id In Companions()
            ' A process may end between the listing and the Kill, and that error is ignored.
            Try
                Process.GetProcessById(id).Kill()
            Catch
            End Try
        Next
        ' Puts back the culture captured before NewAccount switched to en-US.
        Threading.Thread.CurrentThread.CurrentCulture = m_Culture
        ' m_Closer stops answering boxes only from here on.
        m_Closer.Dispose()
        m_Data.Dispose()
    End Sub

    <Fact>
    Public Sub OtherCreditorWhoseIDStartsAListedOnesIDIsTaken()
        Dim f = NewAccount("A966")
        WaitFor(Function() f.CmdSave.Enabled)
        ' C22 is inserted before C2, and one ID is a prefix of the other.
        For Each c In {"C22|Beta Loans", "C2|Gamma Credit"}
            Dim v = c.Split("|"c)
            Online("INSERT INTO Creditors (IdNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('" & v(0) & "', '" & v(1) & "', 1, '" & DraraFenFixture.CompanyID & "')")
        Next
        f.CmdSave.PerformClick()
        f = AddFromMenu("A966", True)
        WaitFor(Function() f.CmdSave.Enabled)
        ' Items end in "#" and the ID; "#C22" does not end in "#C2", so each pick finds only its
        ' own creditor.
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.EndsWith("#C22"))
        Leave(f.txtPrincipalPerC2, "25")
        Leave(f.txtOJCFeesPerC2, "0")
        Leave(f.txtCostsPerC2, "0")
        Click(f.cmdSaveOtherCreditors)
        ' The C22 split is listed.
        Assert.Equal(1, f.lstOtherCreditors.Items.Count)
        m_Messages.Clear()
        ' C2 is not the listed C22.
        f.cboActiveCreditor2.SelectedItem = f.cboActiveCreditor2.Items.Cast(Of String).First(Function(x) x.EndsWith("#C2"))
        ' No "already a creditor" box: C22 being listed does not block C2.
        Assert.Empty(m_Messages)
        ' C2's name and ID are loaded for its split.
        Assert.Equal("Gamma Credit C2", f.lblCreditor2Name.Text & " " & f.txtCreditor2ID.Text)
    End Sub

End Class
