''' <summary>
''' DraraFen's menu reached by a login behind the licence gate (DraraFenSession): its
''' lists, search and account jobs, against accounts seeded in the company's online database.
''' </summary>
Public Class DraraFenMenuTests
    Inherits DraraFenSession

    ''' <summary>Two accounts of creditor Acme Bank (a judgment against Smith, active, and a closed collection against Jones, inactive), an orphaned debtor and a lead.</summary>
    Private Function Seeded() As DraraFen.FrmMenu
        ' The menu is reached before any row is inserted. Each list filled by a later click reads
        ' these rows from the online database.
        Dim menu As DraraFen.FrmMenu = ToMenu()
        ' The company ID is wrapped in single quotes so it can be spliced into every VALUES list
        ' as an SQL string literal.
        Dim id As String = "'" & DraraFenFixture.CompanyID & "'"
        ' The tests below rely on these exact rows. C1 is an active creditor and C2 a lead. D1 is
        ' active, D2 inactive and D3 an orphan. A1 is a judgment in 'New Account-J' assigned to
        ' TESTER, and A2 a collection in 'Closed-C', both of C1. DebtorIndex ties A1 to D1 and A2
        ' to D2.
        Sql(DraraFenFixture.OnlineDb, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('C1', 'Acme Bank', 1, " & id & ");" &
            "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, IsLead, OnlineID) VALUES ('C2', 'Lead Co', 1, " & id & ");" &
            "INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, Active_Debtor, OnlineID) VALUES ('D1', 'Smith', 'Ann', 1, " & id & "), ('D2', 'Jones', 'Bob', 0, " & id & ");" &
            "INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, IsOrphan, OnlineID) VALUES ('D3', 'Orphan', 'Olga', 1, " & id & ");" &
            "INSERT INTO Judgment (AccountNumber, CreditorID, WhoAssigned, Judgment, Collection, AccountSubStatus, OnlineID) VALUES ('A1', 'C1', 'TESTER', 1, 0, 'New Account-J', " & id & "), ('A2', 'C1', 'TESTER', 0, 1, 'Closed-C', " & id & ");" &
            "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A1', 'D1', " & id & "), ('A2', 'D2', " & id & ");")
        Return menu
    End Function

    ''' <summary>
    ''' Cuts each line to its first 30 characters, trims it and drops lines left empty (x &gt; ""
    ''' holds only for non-empty text), then joins with commas. A name holding a comma makes the
    ''' result ambiguous: "Acme Bank,Smith, Ann" is two lines, not three.
    ''' </summary>
    Private Shared Function Names(list As ListBox) As String
        Return String.Join(",", list.Items.Cast(Of Object).Select(Function(x) Strings.Left(CStr(x), 30).Trim()).Where(Function(x) x > ""))
    End Function

    <Fact>
    Public Sub TheListsAndTheSearchShowTheirOwnAccountsAndAFoundOneOpens()
        Dim menu As DraraFen.FrmMenu = Seeded()
        ' The main list expects only the active creditor and the active debtor. The lead, the
        ' orphan and the inactive Jones are left out.
        menu.cmdMain.PerformClick()
        Assert.Equal("Acme Bank,Smith, Ann", Names(menu.LstMain))
        ' The debtors list, unlike the main list, also holds the inactive Jones, ordered by last
        ' name.
        menu.cmdDebtors.PerformClick()
        Assert.Equal("Jones, Bob,Smith, Ann", Names(menu.LstMain))
        menu.cmdCreditors.PerformClick()
        Assert.Equal("Acme Bank", Names(menu.LstMain))
        ' A1 has Judgment = 1 and A2 has Judgment = 0, so only Smith's account shows here.
        menu.cmdJudgments.PerformClick()
        Assert.Contains("Smith", Names(menu.LstMain))
        Assert.DoesNotContain("Jones", Names(menu.LstMain))
        menu.cmdOrphaned.PerformClick()
        Assert.Equal("Orphan, Olga", Names(menu.LstMain))
        menu.cmdLeads.PerformClick()
        ' Leads fill lstMain1, not LstMain.
        Assert.Equal("Lead Co", Names(menu.lstMain1))
        menu.rdoDebtor.Checked = True
        menu.optLastName.Checked = True
        ' The lower-case "smi" still finds Smith, so the last-name search does not depend on case
        ' for this input.
        menu.txtSearch.Text = "smi"
        menu.cmdSearch.PerformClick()
        Assert.Equal("Smith, Ann", Names(menu.lstSearch))
        OpensAccount(menu, menu.lstSearch, 0, "A1")
    End Sub

    ''' <summary>Double-clicks the selected line of a list, as the mouse does.</summary>
    Private Shared Sub DoubleClick(list As ListBox, line As Integer)
        ' The selection is set first because the double-click handler acts on the selected line.
        list.SelectedIndex = line
        MelvaNexStart.MouseClick(list, True)
    End Sub

    <Fact>
    Public Sub AChecksIssuedEntryIsSavedForAnOpenJudgmentAndTheUsersListShowsEachUsersHistory()
        ' The history's months are read from dates as the program writes them on a US machine.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.CmdChecksIssued.PerformClick()
        DoubleClick(menu.LstDB, 0)
        ' Entries are cut to 35 characters. Because of the leading blank entry, index 1 below
        ' picks Smith.
        Assert.Equal({"", "Smith, Ann"}, menu.CboDebtorNames.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 35).Trim()))
        menu.CboDebtorNames.SelectedIndex = 1
        menu.TxtCheckMemo.Text = "Filing fee"
        menu.CmdSaveCheck.PerformClick()
        Assert.True(menu.LblSaveDone.Visible)
        ' Only the first 10 characters of CheckDate are compared, so the time part is ignored. The
        ' date must equal today's date in yyyy-MM-dd form.
        Assert.Equal("A1|Filing fee|" & Today.ToString("yyyy-MM-dd"), Sql(DraraFenFixture.OnlineDb, "SELECT AccountNumber || '|' || CheckMemo || '|' || substr(CheckDate, 1, 10) FROM ChecksIssued"))

        ' A history row for user Tester on A1 is written straight to the database. DateIn is the
        ' current time converted to UTC, so the users list has a row of this month to report.
        Sql(DraraFenFixture.OnlineDb, "INSERT INTO DBHistory (AccountNumber, UserName, AssignedUser, JD_Agreement_Name, DateIn, OnlineID) VALUES ('A1', 'Tester', 'TESTER', 'Smith, Ann', '" & Now.ToUniversalTime.ToString("yyyy-MM-dd HH:mm:ss") & "', '" & DraraFenFixture.CompanyID & "');")
        ' PerformClick fires only for a control that can be selected, so the Utilities tab is
        ' shown before clicking its button.
        menu.TabControl1.SelectedTab = menu.TabUtilities
        menu.cmdUsers.PerformClick()
        ' FindIndex gives -1 when no line starts with "Tester ", and Items(-1) then fails the
        ' test.
        Dim line As Integer = menu.lstUsers.Items.Cast(Of String).ToList().FindIndex(Function(x) x.StartsWith("Tester "))
        ' Users lines are fixed columns. The name fills 25 characters ("Tester" plus 19 spaces),
        ' and "Yes" follows.
        Assert.StartsWith("Tester" & Space(19) & "Yes", menu.lstUsers.Items(line))
        DoubleClick(menu.lstUsers, line)
        ' History lines are fixed columns too. The account fills 30 characters, the assigned user
        ' 16, and then comes the debtor name.
        Assert.Contains(menu.lstHistory.Items.Cast(Of String), Function(x) x.StartsWith("A1" & Space(28) & "TESTER" & Space(10) & "Smith, Ann"))
        ' m_Messages gathers the text of every message box shown. Its contents become the failure
        ' text if any appeared.
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    ''' <summary>Right after the sign-in, and again after the users list, ticking "Use Next Collection
    ''' AccountNumber" offers the prefix and next number the sign-in seeds in PreferencesOther (COLL, 1).</summary>
    <Fact>
    Public Sub UseNextCollectionAccountNumberOffersTheNextNumberAfterTheSignInAndAfterTheUsersList()
        ' ToMenu alone is used, without seeded accounts. The test depends only on the
        ' PreferencesOther row the sign-in writes.
        Dim menu As DraraFen.FrmMenu = ToMenu()
        menu.rdoCollection.Checked = True
        ' With collections chosen, the tick fills the case number as prefix plus next number:
        ' "COLL" and 1 give "COLL1".
        menu.ChkUseNextCol.Checked = True
        Assert.Equal("COLL1", menu.txtNewCaseNumber.Text)
        ' The box is unticked here so that ticking it after the users list raises the change
        ' again.
        menu.ChkUseNextCol.Checked = False
        menu.TabControl1.SelectedTab = menu.TabUtilities
        menu.cmdUsers.PerformClick()
        menu.ChkUseNextCol.Checked = True
        Assert.Equal("COLL1", menu.txtNewCaseNumber.Text)
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    ''' <summary>Runs SQL on the company's online database with its OnlineID put for @ID.</summary>
    Private Function Online(statement As String) As String
        ' This is a plain text replace, not an SQL parameter. Every "@ID" in the statement becomes
        ' the quoted company ID.
        Return Sql(DraraFenFixture.OnlineDb, statement.Replace("@ID", "'" & DraraFenFixture.CompanyID & "'"))
    End Function

    ''' <summary>Clicks a button as the mouse does, on whichever tab page it stands.</summary>
    Private Shared Sub Press(b As Button)
        ' Control.OnClick is protected, so it is reached through reflection. The invoke dispatches
        ' virtually, so the button's own OnClick runs and raises Click even when its tab page is
        ' hidden and PerformClick would do nothing.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>Double-clicks a list line that opens an account: the account screen shows it and the menu closes.</summary>
    Private Sub OpensAccount(menu As DraraFen.FrmMenu, list As ListBox, line As Integer, number As String)
        DoubleClick(list, line)
        ' WaitFor polls until an account screen is shown. Its account number must match the line
        ' opened.
        Assert.Equal(number, WaitFor(Function() Shown(Of DraraFen.FrmAccount)()).lblAccountNumber.Text)
        Assert.False(menu.Visible)
        ' Opening an account must raise no message box.
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    ''' <summary>Stops DranoRen, started by the login: its sync would take rows away and lock the databases meanwhile.</summary>
    Private Sub StopDranoRen()
        ' Companions gives process IDs. GetProcessById throws if one has already exited.
        For Each id In Companions()
            Process.GetProcessById(id).Kill()
        Next
    End Sub

    <Fact>
    Public Sub TheCollectionsSolicitationsAndSubStatusListsShowTheirAccountsAndOpenOne()
        Dim menu As DraraFen.FrmMenu = Seeded()
        ' Two more accounts are added without a creditor. A3 is a collection in 'New Account-C'
        ' for Brown, and A4 a solicitation in 'Contract Out-S' for Green.
        Online("INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, OnlineID) VALUES ('D4', 'Brown', 'Cal', @ID), ('D5', 'Green', 'Dee', @ID);" &
               "INSERT INTO Judgment (AccountNumber, Collection, AccountSubStatus, OnlineID) VALUES ('A3', 1, 'New Account-C', @ID);" &
               "INSERT INTO Judgment (AccountNumber, Solicitation, AccountSubStatus, OnlineID) VALUES ('A4', 1, 'Contract Out-S', @ID);" &
               "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A3', 'D4', @ID), ('A4', 'D5', @ID);")
        menu.CmdSolicitations.PerformClick()
        ' Only Green's solicitation is listed, and the count label agrees with it.
        Assert.Equal("Green, Dee|1", Names(menu.LstMain) & "|" & menu.lblListCount.Text)
        ' Setting the sub-status box refills the list by itself, with no button click. The header
        ' shows the sub-status chosen.
        menu.CboSubStatusC.SelectedItem = "Closed-C"
        Assert.Equal("Jones, Bob|1|Closed-C Accounts", Names(menu.LstMain) & "|" & menu.lblListCount.Text & "|" & menu.LabelHeader.Text)
        ' A closed collection is left out of the collections list.
        menu.cmdCollections.PerformClick()
        Assert.Equal("Brown, Cal|1|Collection Accounts", Names(menu.LstMain) & "|" & menu.lblListCount.Text & "|" & menu.LabelHeader.Text)
        OpensAccount(menu, menu.LstMain, 0, "A3")
    End Sub

    <Fact>
    Public Sub ADebtorWithOneAccountOpensThatAccountFromTheMainList()
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.cmdMain.PerformClick()
        ' FindString gives the first line beginning with "Smith". Smith has one account, so the
        ' double-click opens it directly.
        OpensAccount(menu, menu.LstMain, menu.LstMain.FindString("Smith"), "A1")
    End Sub

    <Fact>
    Public Sub ACreditorWithSeveralAccountsOffersThemByStatusAndOpensThePickedOne()
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.cmdMain.PerformClick()
        ' Acme Bank has two accounts, so the double-click keeps the menu up and shows PnlWhichOne
        ' for a choice.
        DoubleClick(menu.LstMain, menu.LstMain.FindString("Acme"))
        Assert.True(menu.Visible AndAlso menu.PnlWhichOne.Visible)
        Dim lines = menu.lstCreditorMainList.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 40).Trim()).ToList()
        Assert.Equal({"Creditor Screen", "", "*** New Account-J ***", "#A1", "", "*** Closed-C ***", "#A2"}, lines)
        OpensAccount(menu, menu.lstCreditorMainList, 6, "A2")
    End Sub

    <Fact>
    Public Sub ALeadOpensTheCreditorScreenAndAnOrphanTheDebtorScreen()
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.cmdLeads.PerformClick()
        DoubleClick(menu.lstMain1, 0)
        ' A lead opens the creditor screen, not an account.
        Assert.Equal("Lead Co", WaitFor(Function() Shown(Of DraraFen.FrmCreditor)()).txtC_CreditorsIDName.Text)
        Assert.False(menu.Visible)
        ' The creditor screen, left, shows the menu again.
        Shown(Of DraraFen.FrmCreditor)().Close()
        ' menu is taken again from whatever menu form is shown, so the clicks below reach the
        ' visible one.
        menu = WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        menu.cmdOrphaned.PerformClick()
        DoubleClick(menu.LstMain, 0)
        ' An orphaned debtor opens the debtor screen.
        Assert.Equal("Orphan", WaitFor(Function() Shown(Of DraraFen.FrmDebtor)()).txtD_LAST_NAME.Text)
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub ChangingAnAccountNumberMovesItsRowsAndQueuesThemForSync()
        Dim menu As DraraFen.FrmMenu = Seeded()
        ' m_Answer answers the confirmation box with Yes.
        m_Answer = DialogResult.Yes
        StopDranoRen()
        ' The two queue tables are emptied so that only this change's entries are counted below.
        ' RecordID becomes 'R' plus the account number, e.g. RA1 for A1.
        Online("UPDATE DebtorIndex SET RecordID = 'R' || AccountNumber; INSERT INTO Payment1 (AccountNumber, OnlineID) VALUES ('A1', @ID);" &
               "INSERT INTO ChecksIssued (AccountNumber, RecordID, OnlineID) VALUES ('A1', 'K1', @ID);" &
               "INSERT INTO DBHistory (AccountNumber, UserName, OnlineID) VALUES ('A1', 'TESTER', @ID); DELETE FROM DranoRenRI; DELETE FROM DranoRenDeleteA;")
        ' Both numbers are typed in lower case. The asserts show A1 is matched and the new number
        ' is stored as B1.
        menu.txtOldNumber.Text = "a1"
        menu.txtNewNumber.Text = "b1"
        Press(menu.cmdChangeNumber)
        Assert.Equal("B1,A2", Online("SELECT group_concat(AccountNumber) FROM Judgment"))
        Assert.Equal("B1|B1|B1|B1", Online("SELECT (SELECT AccountNumber FROM DebtorIndex WHERE IDNumber = 'D1'), (SELECT AccountNumber FROM Payment1), (SELECT AccountNumber FROM ChecksIssued), (SELECT AccountNumber FROM DBHistory)"))
        ' One queue row is written per table. ChecksIssued is queued by its RecordID K1 and
        ' DebtorIndex by RA1. Every other table, including DefinedFields, Expenses and
        ' ReviewsRemarks, which have no seeded rows, is queued by B1. DBHistory does not appear.
        Assert.Equal("K1 ChecksIssued,RA1 DebtorIndex,B1 DefinedFields,B1 Expenses,B1 Judgment,B1 Payment1,B1 ReviewsRemarks",
                     Online("SELECT group_concat(RecordID || ' ' || WhichTable) FROM (SELECT * FROM DranoRenRI WHERE WhoFor = @ID ORDER BY WhichTable)"))
        ' The old number is queued for deletion.
        Assert.Equal("A1", Online("SELECT group_concat(AccountNumber) FROM DranoRenDeleteA WHERE WhoFor = @ID"))
        ' Exactly two messages appear: the confirmation and the notice that the change is done.
        Assert.Equal(2, m_Messages.Count)
        Assert.StartsWith("Change AccountNumber  'A1'  to  'B1' ?", m_Messages(0))
        Assert.StartsWith("Account Number Changed.", m_Messages(1))
        ' The delete-account button is a one-off purge kept switched off: it changes nothing.
        Press(menu.cmdDeleteAccount)
        Assert.Equal("B1,A2", Online("SELECT group_concat(AccountNumber) FROM Judgment"))
    End Sub

    ''' <summary>FrmMenu.WriteDataW.vb: a change of account number picked for a second company whose online
    ''' Judgment table is missing fails on all three attempts; the next change, picked for the first company,
    ''' is made in the first company's database.</summary>
    <Fact>
    Public Sub AChangeInTheCompanyPickedAfterAFailedChangeInAnotherCompanyIsMadeThere()
        Dim menu As DraraFen.FrmMenu = Seeded()
        m_Answer = DialogResult.Yes
        StopDranoRen()
        ' The second company's database is a copy of the template without its Judgment table. The
        ' map line points the server and catalog named below at that file.
        File.Copy(Path.Combine(m_Data.Dir, "online/template.db"), Path.Combine(m_Data.Dir, "online/company2.db"))
        Sql("online/company2.db", "DROP TABLE Judgment")
        File.AppendAllText(Path.Combine(m_Data.Dir, "sqloledb.map"), "server.example/company2=online/company2.db" & vbLf)
        ' These module values are saved here and put back in Finally, because other tests share
        ' them.
        Dim pause As Short = DraraFen.RecoveryModule.p_shoTimer
        Dim logs As Short = DraraFen.RecoveryModule.p_shoMultipleLogs
        Dim id As String = DraraFen.RecoveryModule.p_strOnlineID(2), db As String = DraraFen.RecoveryModule.p_strOnlinePathDB(2)
        Try
            ' p_shoTimer and p_shoMultipleLogs are changed only for this run.
            DraraFen.RecoveryModule.p_shoTimer = 10
            DraraFen.RecoveryModule.p_shoMultipleLogs = 1
            DraraFen.RecoveryModule.p_strOnlineID(2) = "TFIXTUREAAAAAAAAAAAAAA0002"
            ' Slot 2 gets its own OnlineID and a connection string whose server and catalog match
            ' the map line above.
            DraraFen.RecoveryModule.p_strOnlinePathDB(2) = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company2; User ID=u; Password=p;"
            ' The company line is padded far out with spaces and ends with "#2". The loop below
            ' finds lines by that ending.
            menu.lstNewAccount.Items.Add("Second Recovery" & Space(350) & "#2")
            menu.txtOldNumber.Text = "a1"
            menu.txtNewNumber.Text = "b1"
            For Each company In {"#2", "#1"}
                ' Each round presses the change button, then picks the line ending with the
                ' company's tag and clicks it. The first round targets #2 and fails; the second
                ' targets #1.
                Press(menu.cmdChangeNumber)
                menu.lstNewAccount.SelectedIndex = menu.lstNewAccount.Items.Cast(Of String).ToList().FindIndex(Function(x) x.EndsWith(company))
                MelvaNexStart.MouseClick(menu.lstNewAccount)
            Next
            ' The failed round reports the old number as missing in the second company.
            Assert.Contains(m_Messages, Function(x) x.StartsWith("Old Case Number A1 Does Not Exists"))
            Assert.Equal("B1,A2", Online("SELECT group_concat(AccountNumber) FROM Judgment"))
            Assert.StartsWith("Account Number Changed.", m_Messages.Last())
        Finally
            DraraFen.RecoveryModule.p_shoTimer = pause
            DraraFen.RecoveryModule.p_shoMultipleLogs = logs
            DraraFen.RecoveryModule.p_strOnlineID(2) = id
            DraraFen.RecoveryModule.p_strOnlinePathDB(2) = db
            ' p_shoDataBase is reset to 1, whichever company the loop left picked.
            DraraFen.RecoveryModule.p_shoDataBase = 1
        End Try
    End Sub

    <Fact>
    Public Sub TheLicenseScreenShowsThePlanAndPaymentsAndUpdatesTheRegistration()
        ' The en-US culture sets the "$" amounts and the M/d/yyyy dates asserted below.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim menu As DraraFen.FrmMenu = Seeded()
        StopDranoRen()
        ' The RPS database holds the plan and credit figures as text, except AmountDue. It gets
        ' one search payment and one software payment for this company.
        Sql(DraraFenFixture.Rps, "UPDATE RPSUsers SET NumberOfAccounts = '150', AmountDue = 15, Credit = '2', SoftwareCredit = '3', BalanceSearch = '12.5';" &
            "INSERT INTO Searches (CompanyID, Description, PaymentDate, Amount) VALUES ('" & DraraFenFixture.CompanyID & "', 'Skip trace', '2026-03-04', '25');" &
            "INSERT INTO Payments (CompanyID, Description, PaymentDate, Amount) VALUES ('" & DraraFenFixture.CompanyID & "', 'Plan 25', '2026-02-01', '5');")
        Press(menu.cmdLicensing)
        ' The wait requires cmdResetPlan to be enabled as well as the form visible.
        Dim f = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmLicense).FirstOrDefault(Function(x) x.Visible AndAlso x.cmdResetPlan.Enabled))
        ' Over 99 accounts the plan is also shown as a quarterly amount.
        Assert.Equal("150|$15.00|$45.00", f.lblCurrentAccounts.Text & "|" & f.lblAmountDue.Text & "|" & f.lblQuarterlyPay.Text)
        ' The expiration date shown is 60 days from today, in the short date form.
        Assert.Equal(Today.AddDays(60).ToShortDateString(), f.lblExpirationDate.Text)
        Assert.Equal("2|3|$12.50", f.lblCredit.Text & "|" & f.lblSoftwareCredit.Text & "|" & f.lblBalanceSearch.Text)
        ' Each line is cut at its "#", so only the date, amount and description are compared.
        Assert.Equal({"3/4/2026    $25.00  Skip trace"}, f.lstSearches.Items.Cast(Of String).Select(Function(x) Strings.Left(x, x.IndexOf("#")).Trim()))
        Assert.Equal({"2/1/2026    $5.00   Plan 25"}, f.lstSoftware.Items.Cast(Of String).Select(Function(x) Strings.Left(x, x.IndexOf("#")).Trim()))
        Assert.Equal("Fixture Recovery|Pat Tester", f.txtCompanyName.Text & "|" & f.txtCompanyContact.Text)
        ' The name holds an apostrophe and must reach the database unchanged.
        f.txtCompanyName.Text = "O'Neil Recovery"
        f.txtCompanyAddress1.Text = "1 Main St"
        f.txtCompanyAddress2.Text = "Towson, MD 21204"
        f.txtCompanyPhone1.Text = "410-555-0199"
        f.txtCompanyEmail.Text = "pat@example.com"
        f.txtCompanyEmail1.Text = "pat@example.com"
        f.cmdResetPlan.PerformClick()
        ' Resetting the plan writes the new details, sets InfoChanged and copies the company name
        ' to OnlineName1.
        Assert.Equal("O'Neil Recovery|1 Main St|Towson, MD 21204|410-555-0199|pat@example.com|True|O'Neil Recovery",
                     Sql(DraraFenFixture.Rps, "SELECT CompanyName, CompanyAddress1, CompanyAddress2, CompanyPhone, CompanyEmail, InfoChanged, OnlineName1 FROM RPSUsers"))
        Assert.Contains(m_Messages, Function(x) x.StartsWith("Your registration has been updated."))
        ' Leaving the screen saves the company's details and shows the menu.
        f.cmdExit.PerformClick()
        Assert.Equal("O'Neil Recovery|1 Main St", Online("SELECT Company_Name || '|' || Company_Address1 FROM CompanyInfo"))
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
    End Sub

    <Fact>
    Public Sub TheUpdatesScreenShowsTheVersionAndPointsToTheUpdatesPage()
        Dim menu As DraraFen.FrmMenu = Seeded()
        Press(menu.cmdUpdates)
        Dim f = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmUpdate).FirstOrDefault(Function(x) x.Visible))
        ' The label shows the module's version string.
        Assert.Equal("Your software version is:  " & DraraFen.RecoveryModule.p_strVersion, f.lblVersion.Text)
        f.cmdRPS.PerformClick()
        Assert.StartsWith("Your last update 'version' was " & DraraFen.RecoveryModule.p_strVersion & ". You will be directed to the DraraFen update website.", m_Messages(0))
        f.cmdClose.PerformClick()
        ' Closing the updates screen brings the menu back.
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
    End Sub

    <Fact>
    Public Sub AnotherAccountOfTheCreditorPickedOnTheAccountScreenReopensIt()
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.txtNewCaseNumber.Text = "A1"
        ' A case number typed on the menu opens that account directly.
        menu.cmdFindCaseNumber.PerformClick()
        Dim acc = WaitFor(Function() Shown(Of DraraFen.FrmAccount)())
        ' Press is used because the button may stand on a tab page that is not shown.
        Press(acc.cmdShowAllAccounts)
        ' The creditor's list is searched for the line ending "#A2", the other account of C1.
        DoubleClick(acc.lstCreditorMainList, acc.lstCreditorMainList.Items.Cast(Of String).ToList().FindIndex(Function(x) x.EndsWith("#A2")))
        ' FrmAccountRestart shows the account screen again, now on the account picked.
        acc = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmAccount).FirstOrDefault(Function(x) x.Visible AndAlso x.lblAccountNumber.Text = "A2"))
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub AJudgmentWithoutASubStatusIsListedAndCountedWithTheJudgments()
        Dim menu As DraraFen.FrmMenu = Seeded()
        ' A3 is a judgment with no AccountSubStatus at all.
        Online("INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, OnlineID) VALUES ('D4', 'Brown', 'Cal', @ID);" &
               "INSERT INTO Judgment (AccountNumber, Judgment, OnlineID) VALUES ('A3', 1, @ID);" &
               "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A3', 'D4', @ID);")
        menu.cmdJudgments.PerformClick()
        ' A3 is listed and counted alongside A1, giving 2.
        Assert.Equal("Brown, Cal,Smith, Ann|2", Names(menu.LstMain) & "|" & menu.lblListCount.Text)
    End Sub

    ''' <summary>FrmMenu.PopMelvaNex.vb: a folder with an apostrophe in its name is handed to MelvaNex as it is, without a message.</summary>
    <Fact>
    Public Sub AFolderWithAnApostropheIsHandedToMelvaNex()
        Dim menu As DraraFen.FrmMenu = ToMenu()
        ' The letters folder holds an apostrophe. It is reset to "C:" in Finally.
        DraraFen.RecoveryModule.p_strInitialDirectoryLetters = "C:\Letters\O'Neil\"
        Try
            Press(menu.cmdStats)
            ' The folder must reach the ToApps table of DraraFenW.mdb exactly as set.
            Assert.Equal("C:\Letters\O'Neil\", Sql("C:\DraraFen\DraraFenW.mdb", "SELECT pw_strInitialDirectoryLetters FROM ToApps"))
            Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
        Finally
            DraraFen.RecoveryModule.p_strInitialDirectoryLetters = "C:"
        End Try
    End Sub

    ''' <summary>A user without see-all rights finds by a creditor search only the creditors of accounts assigned to them, as the creditors list shows.</summary>
    <Fact>
    Public Sub ACreditorSearchWithoutSeeAllRightsFindsOnlyTheUsersOwnCreditors()
        ' Register is called before this test's own login.
        DraraFenFixture.Register(m_Data)
        ' See-all is cleared for every user. Both creditors have the primary last name "Acme", but
        ' only C1's account A1 is assigned to TESTER.
        Online("UPDATE Users SET MenuSeeAll = 0;" &
               "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, C_PrimaryLastName, Active_Creditor, OnlineID) VALUES ('C1', 'Acme Bank', 'Acme', 1, @ID), ('C3', 'Acme Loans', 'Acme', 1, @ID);" &
               "INSERT INTO Judgment (AccountNumber, CreditorID, WhoAssigned, OnlineID) VALUES ('A1', 'C1', 'TESTER', @ID), ('A3', 'C3', 'OTHER', @ID);")
        ' A fresh login is needed so the rights set above apply.
        LogIn("tester", "secret1")
        Dim menu As DraraFen.FrmMenu = WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        menu.cmdCreditors.PerformClick()
        Assert.Equal("Acme Bank", Names(menu.LstMain))
        menu.rdoCreditor.Checked = True
        menu.txtSearch.Text = "acme"
        menu.cmdSearch.PerformClick()
        ' "acme" matches both creditors, yet only Acme Bank is found, as in the creditors list.
        Assert.Equal("Acme Bank", Names(menu.LstMain))
    End Sub

    ''' <summary>The leads' total is worked out afresh each time the list is shown: once no lead is left it is $0.00.</summary>
    <Fact>
    Public Sub TheLeadsTotalIsZeroOnceNoLeadIsLeft()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim menu As DraraFen.FrmMenu = Seeded()
        ' EstValue is stored as text and shown as currency: '1200' becomes $1,200.00.
        Online("UPDATE Creditors SET EstValue = '1200' WHERE IDNumber = 'C2'")
        menu.cmdLeads.PerformClick()
        Assert.Equal("Lead Co|$1,200.00", Names(menu.lstMain1) & "|" & menu.lblLeadTotal.Text)
        Online("UPDATE Creditors SET IsLead = 0 WHERE IDNumber = 'C2'")
        menu.cmdLeads.PerformClick()
        ' With no lead left, Names gives an empty string and the total is recomputed as $0.00.
        Assert.Equal("|$0.00", Names(menu.lstMain1) & "|" & menu.lblLeadTotal.Text)
    End Sub
End Class
