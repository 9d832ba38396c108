' Drives the account screen through statements, letters, spell check, court lookup, phone copy and
' the calling list, then checks results in three places: the print log read by Printed, the work
' tables in W, and the online tables queried through Online. Most print tests start from
' AccountToPrint, which fills a debtor, a creditor and an amount so the save each print makes
' first can succeed. Calling list tests seed Contact1 rows and set p_strFromScreen before showing
' the form. RecoveryModule fields are shared module state, so tests that change p_shoTimer or its
' arrays put the old values back.
Imports System.Reflection

''' <summary>
''' FrmAccount's statements and letters (the report stand-in records each print in Printed.txt,
''' after the printer picked in the print dialog), spell check through the Word stand-in, the
''' phone copied to the clipboard, the court picked by county and the calling list.
''' </summary>
Partial Public Class FrmAccountTests

    ''' <summary>
    ''' Work database the screen copies account, debtor, creditor and payment rows into for the
    ''' reports; every work-table assertion below queries it.
    ''' </summary>
    Private Const W As String = "C:\DraraFen\DraraFenW.mdb"

    ''' <summary>What the report stand-in printed, without the times.</summary>
    Private Function Printed() As String
        ' When Printed.txt does not exist nothing was printed, so an empty string is returned; the
        ' DoesNotContain check in the statements test relies on this.
        Dim p As String = Path.Combine(m_Data.Dir, "Printed.txt")
        If Not File.Exists(p) Then Return ""
        ' Each log line is cut at the space before PrintToPrinter, or before SetDefaultPrinter
        ' when there is no print, which drops the leading time; the +1 skips that space, and a
        ' line with neither marker stays whole because IndexOf's -1 plus one is 0. The default
        ' copies, collation and pages suffix is removed, so only a non-default count such as
        ' copies=2 shows. Joining a trailing-space "SetDefaultPrinter " with " / " gives the
        ' double space seen in the expected strings.
        Return String.Join(" / ", File.ReadAllLines(p).Select(Function(l) l.Substring(l.IndexOf(If(l.Contains(" PrintToPrinter "), " PrintToPrinter ", " SetDefaultPrinter")) + 1).Replace(" copies=1 collated=True pages=0-0", "")))
    End Function

    ''' <summary>Adds an account with a debtor, a creditor and an amount (each print saves it first).</summary>
    Private Function AccountToPrint(number As String, preferences As String) As DraraFen.FrmAccount
        ' The preferences text is the column list and VALUES part of a SQL insert, written without
        ' its closing quote and parenthesis.
        Dim f = NewAccount(number, preferences)
        ' The enabled Save button marks the end of loading, so fields typed before it could be
        ' overwritten.
        WaitFor(Function() f.CmdSave.Enabled)
        ' The 1000 amount reappears as Judgment.Amount in the work tables and as $1,000.00 on the
        ' manual form.
        Leave(f.txtAmount, "1000")
        ' A debtor tab must be filled before the JD statement will print, as the statements test
        ' shows.
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        f.txtD_MAILNAME1.Text = "Jane Doe"
        f.txtD_ADDRESS1.Text = "1 Elm St"
        f.txtD_CITY1.Text = "Springfield"
        Click(f.cmdAddNewCreditor1)
        f.txtC_CreditorsIDName1.Text = "Acme Bank"
        ' Messages from setting up are dropped so each test counts only those raised by its
        ' prints.
        m_Messages.Clear()
        Return f
    End Function

    <Fact>
    Public Sub J11_JDStatementPrintedForTheChosenDebtor()
        ' Gives the company a JD statement template, without which the button stops with a
        ' message.
        Dim f = AccountToPrint("P100", "JDStatementOfAccount) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\JD.rpt")
        Click(f.cmdJDStatementOfAccount)
        ' Each print logs SetDefaultPrinter before and after PrintToPrinter, so one report gives
        ' three entries.
        Assert.Equal("SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Letters\JD.rpt / SetDefaultPrinter ", Printed())
        ' The debtor's mailing name and address go to the work tables the report reads; the
        ' account's rows there are emptied again after printing.
        Assert.Equal(f.txtIdNumber1.Text & "|Jane Doe|1 Elm St|Springfield P100", m_Data.Sql(W, "SELECT IDNumber, D_MAILNAME, D_ADDRESS, D_CITY FROM Debtors") & " " & m_Data.Sql(W, "SELECT AccountNumber FROM Name4Court"))
        ' Payment2 is expected empty after this statement, and MonthlyDetailTable as the Sql
        ' helper renders it.
        Assert.Equal("0 ||", m_Data.Sql(W, "SELECT count(*) FROM Payment2") & " " & m_Data.Sql(W, "SELECT * FROM MonthlyDetailTable"))
        ' The print dialog and the question before printing.
        Assert.Equal(2, m_Messages.Count)
    End Sub

    <Fact>
    Public Sub J12_MonthlyAndPayAsYouGoStatementsPrintWhatTheCreditorIsOwed()
        Dim f = AccountToPrint("P200", "JCMonthlyStatement, PayAsYouGo) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\Monthly.rpt', 'C:\DraraFen\Letters\PAYG.rpt")
        ' The creditor takes half of what is collected on the principal.
        f.txtPrincipalPerC1.Text = "50"
        ' A payment of 100 with 50 percent of principal to the creditor leaves 100 × 0.5 = 50
        ' owed, shown as $50.00.
        Leave(f.txtDate1, Today.ToShortDateString())
        Leave(f.txtPayment1, "100")
        f.CmdRecordPayment.PerformClick()
        Assert.Equal("$50.00", f.lblOwedCreditor1.Text)
        ' Each statement pauses p_shoTimer ms (3.5 s) for the user to read the progress panel.
        Dim pause As Short = DraraFen.RecoveryModule.p_shoTimer
        DraraFen.RecoveryModule.p_shoTimer = 100
        Click(f.cmdMonthlyStatement1)
        Click(f.cmdPayAsYouGo1)
        DraraFen.RecoveryModule.p_shoTimer = pause
        ' Two prints, so six entries: three per report, monthly first and pay-as-you-go second.
        Assert.Equal("SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Letters\Monthly.rpt / SetDefaultPrinter  / SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Letters\PAYG.rpt / SetDefaultPrinter ", Printed())
        ' The creditor, the account and what is owed on it are copied to the work tables.
        Assert.Equal("Acme Bank P200|1000 50", m_Data.Sql(W, "SELECT C_CreditorsIDName FROM Creditors") & " " & m_Data.Sql(W, "SELECT AccountNumber, Amount FROM Judgment") & " " & m_Data.Sql(W, "SELECT OweTotal FROM Payment1"))
        ' Two prints, each with the print dialog and the question, give four messages.
        Assert.Equal(4, m_Messages.Count)
    End Sub

    <Fact>
    Public Sub MonthlyStatementKeepsEachAccountsOwnTotals()
        Dim f = AccountToPrint("P210", "JCMonthlyStatement) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\Monthly.rpt")
        f.txtPrincipalPerC1.Text = "50"
        Leave(f.txtDate1, Today.ToShortDateString())
        Leave(f.txtPayment1, "100")
        f.CmdRecordPayment.PerformClick()
        ' Saving stores P210's payment totals online, where the statement reads them alongside
        ' P211's.
        f.CmdSave.PerformClick()
        ' A second account of the same creditor, with its own stored totals.
        Online("INSERT INTO Judgment (AccountNumber, CreditorID, Amount, CourtCost, OJCFees, OnlineID) VALUES ('P211', '" & f.txtJudgmentCreditor1ID.Text & "', 500, 0, 0, '" & DraraFenFixture.CompanyID & "'); " &
               "INSERT INTO Payment1 (AccountNumber, TotalPayments, OnlineID) VALUES ('P211', 40, '" & DraraFenFixture.CompanyID & "')")
        Dim pause As Short = DraraFen.RecoveryModule.p_shoTimer
        DraraFen.RecoveryModule.p_shoTimer = 100
        Click(f.cmdMonthlyStatement1)
        DraraFen.RecoveryModule.p_shoTimer = pause
        ' Both accounts keep their own totals, 100 and 40, in the work Payment1 table; ordering in
        ' the subquery makes group_concat's output order fixed.
        Assert.Equal("P210:100 P211:40", m_Data.Sql(W, "SELECT group_concat(AccountNumber || ':' || TotalPayments, ' ') FROM (SELECT * FROM Payment1 ORDER BY AccountNumber)"))
    End Sub

    <Fact>
    Public Sub J13_LetterAndManualFormPrintedInTheCopiesAsked()
        ' The monthly template is left empty; the three letters enter lstLetters at indexes 0, 1
        ' and 2 in insert order.
        Dim f = AccountToPrint("P300", "JCMonthlyStatement) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', ''); " &
            "INSERT INTO NonScheduledLetters (Account, LetterName, LetterPath, OnlineID) VALUES (1, 'Demand', 'C:\DraraFen\Letters\Demand.rpt', '" & DraraFenFixture.CompanyID & "'), " &
            "(1, 'Payroll deduction', 'C:\DraraFen\Forms\MrptPayrollDeduction.rpt', '" & DraraFenFixture.CompanyID & "'), " &
            "(1, 'Receipt', 'C:\DraraFen\Forms\MrptDebtorStatus.rpt', '" & DraraFenFixture.CompanyID)
        ' Selects the item and then clicks the list, as a user would.
        Dim pick = Sub(i As Integer)
                       f.lstLetters.SelectedIndex = i
                       MelvaNexStart.MouseClick(f.lstLetters)
                   End Sub
        pick(0)
        ' The copies count stays in the log because Printed strips only the default copies=1
        ' suffix.
        f.txtCopies.Text = "2"
        Click(f.cmdPrint)
        ' The account is copied to the work tables and marked only while the letter prints.
        Assert.Equal("P300|1000|0 Acme Bank", m_Data.Sql(W, "SELECT AccountNumber, Amount, MarkLetter FROM Judgment") & " " & m_Data.Sql(W, "SELECT C_CreditorsIDName FROM Creditors"))
        ' A manual judgment form prints the chosen debtor's address and the balance.
        pick(1)
        Click(f.cmdPrint)
        ' The balance is written as formatted currency, 1000 becoming $1,000.00.
        Assert.Equal("P300|Jane Doe|1 Elm St|Springfield|$1,000.00", m_Data.Sql(W, "SELECT AccountNumber, MailName, Address, City, BalanceDue FROM ManualJD"))
        ' The debtor status receipt is for the second debtor, and dates the company's judgments
        ' 100 days back.
        Click(f.CmdLockUnlockDebtor)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME2.Text = "Roe"
        f.txtD_MAILNAME2.Text = "Rick Roe"
        ' The radio button picks which debtor the receipt is for.
        f.rdoDebtor2.Checked = True
        pick(2)
        Click(f.cmdPrint)
        ' txtCopies still holds 2, yet the receipt is logged with the default suffix, so Printed
        ' shows no copies for it.
        Assert.Equal("SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Letters\Demand.rpt copies=2 collated=True pages=0-0 / SetDefaultPrinter  / " &
                     "SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Forms\MrptPayrollDeduction.rpt copies=2 collated=True pages=0-0 / SetDefaultPrinter  / " &
                     "SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Forms\MrptDebtorStatus.rpt / SetDefaultPrinter ", Printed())
        ' The online Judgment's TodayDate, passed through SQLite date(), must equal today minus
        ' 100 days in yyyy-MM-dd form.
        Assert.Equal(f.txtIdNumber2.Text & "|Rick Roe " & Today.AddDays(-100).ToString("yyyy-MM-dd"), m_Data.Sql(W, "SELECT IDNumber, D_MAILNAME FROM Debtors") & " " & Online("SELECT date(TodayDate) FROM Judgment"))
    End Sub

    <Fact>
    Public Sub LetterPrintsWhenTheSaveBeforeItStopsOnAClientWatchNameWithoutPassword()
        ' The new account was never saved, so its amounts are still empty when the letter is printed.
        Dim f = NewAccount("P310", "JCMonthlyStatement, CompanyUser) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', '', 'CW'); " &
            "INSERT INTO NonScheduledLetters (Account, LetterName, LetterPath, OnlineID) VALUES (1, 'Demand', 'C:\DraraFen\Letters\Demand.rpt', '" & DraraFenFixture.CompanyID)
        WaitFor(Function() f.CmdSave.Enabled)
        f.TxtUserName.Text = "acme"
        f.lstLetters.SelectedIndex = 0
        MelvaNexStart.MouseClick(f.lstLetters)
        Click(f.cmdPrint)
        Assert.Equal("SetDefaultPrinter  / PrintToPrinter report=C:\DraraFen\Letters\Demand.rpt / SetDefaultPrinter ", Printed())
    End Sub

    <Fact>
    Public Sub StatementsWithoutTheirTemplateDebtorOrBalanceStopWithTheCodesMessage()
        ' No debtor and no payment are added, so each check below fails before anything prints.
        Dim f = NewAccount("P400", "JCMonthlyStatement, PayAsYouGo) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\Monthly.rpt', 'C:\DraraFen\Letters\PAYG.rpt")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        ' Nothing is owed the creditor, by either statement (pay-as-you-go writes the owed "$0.00" as text).
        Click(f.cmdMonthlyStatement1)
        Assert.Contains("You do not owe this creditor any money", m_Messages.Last())
        m_Messages.Clear()
        Click(f.cmdPayAsYouGo1)
        Assert.Contains("You do not owe this creditor any money", m_Messages.Last())
        ' The debtor check comes before the template check, so the template message appears only
        ' once a debtor tab has a name.
        Click(f.cmdJDStatementOfAccount)
        Assert.Contains("You need to populate a debtor tab and then select your debtor", m_Messages.Last())
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME1.Text = "Doe"
        Click(f.cmdJDStatementOfAccount)
        Assert.Contains("You do not have a statement letter set up for the Statement of Account", m_Messages.Last())
        Assert.DoesNotContain("PrintToPrinter", Printed())
    End Sub

    <Fact>
    Public Sub J14_SpellCheckHandsTheNoteToWordAndBack()
        Dim f = NewAccount("S100")
        WaitFor(Function() f.CmdSave.Enabled)
        m_Messages.Clear()
        ' The leading and trailing spaces are gone after the round trip through Word.
        f.txtNewNotes.Text = "  Debtor promised to pay  "
        Click(f.cmdSpellCheck)
        Assert.Equal("Debtor promised to pay", f.txtNewNotes.Text)
        ' Both buttons must be enabled again after the check.
        Assert.True(f.cmdSubmit.Enabled And f.cmdSpellCheck.Enabled)
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub CreditorNotesSpellCheckedThroughWord()
        ' Signed comes from another test class; disposing it at End Using closes what it opened.
        Using s As New DraraFenScreenTests.Signed(m_Data)
            Dim f = s.Open(New DraraFen.FrmCreditor)
            f.txtNotes.Text = " Pays on the 1st "
            f.cmdSpellCheck.PerformClick()
            Assert.Equal("Pays on the 1st", f.txtNotes.Text)
            Assert.True(f.cmdSpellCheck.Enabled)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub J15_PhoneCopiedAndCourtFilledFromTheCounty()
        Dim f = NewAccount("Q100", "JCMonthlyStatement) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', ''); " &
            "INSERT INTO Courts_Sheriffs (ListName, County, CourtAddress1, CourtCity, State, CourtZip, Prefix, Postfix, CourtType1, CourtType2, OnlineID) " &
            "VALUES ('Cook IL', 'Cook', '50 W Washington St', 'Chicago', 'IL', '60602', 'In the', 'County', 'Circuit Court', 'Small Claims', '" & DraraFenFixture.CompanyID)
        WaitFor(Function() f.CmdSave.Enabled)
        ' Selecting the list name fills the county fields; the court address is built as address,
        ' city, state, two spaces, zip, and the court choices come from CourtType1 and CourtType2.
        f.cboCounty.SelectedItem = "Cook IL"
        ' The state's full name comes from zipcodes.mdb.
        Assert.Equal("Cook|50 W Washington St, Chicago, IL  60602|In the|County|Illinois|Circuit Court/Small Claims",
                     String.Join("|", f.txtCounty.Text, f.txtCourtAddress.Text, f.txtCountyPrefix.Text, f.txtCountyPostfix.Text, f.txtState.Text, String.Join("/", f.cboCourt.Items.Cast(Of Object))))
        Click(f.CmdAddNew)
        f.txtD_PHONE11.Text = "555-0101"
        ' The dial button puts the phone number on the clipboard.
        Click(f.cmdDial11)
        Assert.Equal("555-0101", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub J16_CallingListSteppedThroughWithNextAndPrevious()
        ' C100 is created and left unsaved with no amount, which is why it shows $0.00 in the
        ' list.
        Dim f = NewAccount("C100")
        WaitFor(Function() f.CmdSave.Enabled)
        f.CmdCancel.PerformClick()
        f = AddFromMenu("C200")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "200")
        f.CmdSave.PerformClick()
        ' C100 is listed twice, so record 3 is C100 again.
        f = OpenCallingList("C100", "C200", "C100")
        Dim shown = Function() f.lblAccountNumber.Text & " " & f.lblDebtorCount.Text & " " & f.txtAmount.Text
        Assert.Equal("C100 Record #: 1 of 3 $0.00", shown())
        ' The save button is hidden while the calling list is shown.
        Assert.False(f.CmdSave.Visible)
        Click(f.cmdNext)
        Assert.Equal("C200 Record #: 2 of 3 $200.00", shown())
        Click(f.cmdPrevious)
        Assert.Equal("C100 Record #: 1 of 3 $0.00", shown())
        ' A typed record number is gone to; Next on the last record stays there.
        f.txtNextNumber.Text = "3"
        Click(f.cmdNext)
        Assert.Equal("C100 Record #: 3 of 3 $0.00", shown())
        Click(f.cmdNext)
        Assert.Equal("C100 Record #: 3 of 3 $0.00", shown())
        ' Each account left has its exit time in the history; the one on screen has none yet.
        Assert.Equal("C100 C200 C100 C200 C100 C100|5", Online("SELECT group_concat(AccountNumber, ' '), sum(DateOut > '') FROM DBHistory"))
    End Sub

    ''' <summary>Opens the account screen on the calling list FrmCollection's Quick Collection builds.</summary>
    Private Function OpenCallingList(ParamArray accounts As String()) As DraraFen.FrmAccount
        ' One Contact1 row per argument, in order and all in database 1; repeats are kept, so the
        ' same account can fill several records.
        m_Data.Sql("C:\DraraFen\Contact2.mdb", "INSERT INTO Contact1 (ACCOUNTNO, OnlineID, strDatabase) VALUES " & String.Join(", ", accounts.Select(Function(a) "('" & a & "', '" & DraraFenFixture.CompanyID & "', '1')")))
        ' Set before Show so the form opens as the calling list rather than a single account.
        DraraFen.RecoveryModule.p_strFromScreen = "collectionmenu"
        DraraFen.My.MyProject.Forms.FrmAccount.Show()
        Dim f = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmAccount).FirstOrDefault(Function(x) x.Visible))
        ' cmdNext turning enabled marks the list as loaded.
        WaitFor(Function() f.cmdNext.Enabled)
        Return f
    End Function

    <Fact>
    Public Sub J22_CallingListSavesTheFirstAccountOnNext()
        Dim f = NewAccount("C300")
        WaitFor(Function() f.CmdSave.Enabled)
        f.CmdCancel.PerformClick()
        f = OpenCallingList("C300", "C300")
        ' The amount is edited on record 1; moving with Next saves it, as the online Amount of 300
        ' shows.
        Leave(f.txtAmount, "300")
        Click(f.cmdNext)
        Assert.Equal("Record #: 2 of 2 $300.00", f.lblDebtorCount.Text & " " & f.txtAmount.Text)
        Assert.Equal("300", Online("SELECT Amount FROM Judgment WHERE AccountNumber = 'C300'"))
    End Sub

    <Fact>
    Public Sub CallingListGoesToATypedRecordOnTwoRowsAndIgnoresOneTooLarge()
        Dim f = NewAccount("C400")
        WaitFor(Function() f.CmdSave.Enabled)
        f.CmdCancel.PerformClick()
        f = OpenCallingList("C400", "C400")
        f.txtNextNumber.Text = "2"
        Click(f.cmdNext)
        Assert.Equal("Record #: 2 of 2", f.lblDebtorCount.Text)
        ' A number beyond a Short is ignored and the button moves one record.
        f.txtNextNumber.Text = "40000"
        Click(f.cmdPrevious)
        Assert.Equal("Record #: 1 of 2", f.lblDebtorCount.Text)
        f.txtNextNumber.Text = "40000"
        Click(f.cmdNext)
        Assert.Equal("Record #: 2 of 2", f.lblDebtorCount.Text)
    End Sub
    <Fact>
    Public Sub CallingListRecordsTheExitOfAnAccountLeftForAnotherDatabase()
        Dim f = NewAccount("C500")
        WaitFor(Function() f.CmdSave.Enabled)
        f.CmdCancel.PerformClick()
        ' Company slot 2 is slot 1's company under another user name, put back afterwards.
        Dim slots = GetType(DraraFen.FrmAccount).Assembly.GetType("DraraFen.RecoveryModule").GetFields().Where(Function(x) x.FieldType.IsArray).
            ToDictionary(Function(x) CType(x.GetValue(Nothing), Array), Function(x) CType(CType(x.GetValue(Nothing), Array).Clone(), Array))
        For Each a In slots.Keys
            ' Element 1 of each one-dimensional array longer than 2 is copied to element 2, and
            ' row 1 of each two-dimensional array to row 2 across every column.
            If a.Rank = 1 AndAlso a.Length > 2 Then a.SetValue(a.GetValue(1), 2)
            If a.Rank = 2 Then
                For j = 0 To a.GetUpperBound(1)
                    a.SetValue(a.GetValue(1, j), 2, j)
                Next
            End If
        Next
        ' Only the user name now tells slot 2 apart from slot 1.
        DraraFen.RecoveryModule.p_strUserID(2) = "OTHER"
        Try
            ' The same account listed twice, once in database 1 and once in database 2, so Next
            ' leaves slot 1's database.
            m_Data.Sql("C:\DraraFen\Contact2.mdb", "INSERT INTO Contact1 (ACCOUNTNO, OnlineID, strDatabase) VALUES ('C500', '" & DraraFenFixture.CompanyID & "', '1'), ('C500', '" & DraraFenFixture.CompanyID & "', '2')")
            DraraFen.RecoveryModule.p_strFromScreen = "collectionmenu"
            DraraFen.My.MyProject.Forms.FrmAccount.Show()
            f = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmAccount).FirstOrDefault(Function(x) x.Visible))
            WaitFor(Function() f.cmdNext.Enabled)
            Click(f.cmdNext)
            Assert.Equal("Record #: 2 of 2", f.lblDebtorCount.Text)
            ' The account left has its exit time under its own database's user.
            Assert.Equal("0", Online("SELECT count(*) FROM DBHistory WHERE UserName = '" & DraraFen.RecoveryModule.p_strUserID(1) & "' AND ifnull(DateOut, '') = ''"))
        Finally
            For Each a In slots
                ' Copying back into the same array objects restores them for every holder of those
                ' references.
                Array.Copy(a.Value, a.Key, a.Key.Length)
            Next
        End Try
    End Sub


    <Fact>
    Public Sub LetterCopiesACourtAddressWithAnApostrophe()
        Dim f = AccountToPrint("P320", "JCMonthlyStatement) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', ''); " &
            "INSERT INTO NonScheduledLetters (Account, LetterName, LetterPath, OnlineID) VALUES (1, 'Demand', 'C:\DraraFen\Letters\Demand.rpt', '" & DraraFenFixture.CompanyID)
        ' The apostrophe has to survive the copy into the work tables.
        f.txtCourtAddress.Text = "1 King's Rd"
        f.lstLetters.SelectedIndex = 0
        MelvaNexStart.MouseClick(f.lstLetters)
        Click(f.cmdPrint)
        ' The account's empty amounts are copied as 0.
        Assert.Equal("P320|1 King's Rd P320|0|0", m_Data.Sql(W, "SELECT AccountNumber, CourtAddress FROM Judgment") & " " & m_Data.Sql(W, "SELECT AccountNumber, LastPayment1, OweTotal FROM Payment1"))
    End Sub

    <Fact>
    Public Sub JDStatementCopiesNamesAndAddressesWithApostrophes()
        Dim f = AccountToPrint("P110", "JDStatementOfAccount) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\JD.rpt")
        f.txtD_MAILNAME1.Text = "Jane O'Brien"
        f.txtCourtAddress.Text = "1 King's Rd"
        Click(f.cmdJDStatementOfAccount)
        Assert.Equal("Jane O'Brien P110|1 King's Rd", m_Data.Sql(W, "SELECT D_MAILNAME FROM Debtors") & " " & m_Data.Sql(W, "SELECT AccountNumber, CourtAddress FROM Judgment"))
    End Sub

    <Fact>
    Public Sub PayAsYouGoCopiesThePaymentsOfAnAccountWithoutJudgmentUnderItsNumber()
        Dim f = AccountToPrint("P230", "PayAsYouGo) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', 'C:\DraraFen\Letters\PAYG.rpt")
        f.txtPrincipalPerC1.Text = "50"
        Leave(f.txtDate1, Today.ToShortDateString())
        Leave(f.txtPayment1, "100")
        f.CmdRecordPayment.PerformClick()
        f.CmdSave.PerformClick()
        ' With the online Judgment row removed, the statement still copies the payments under P230
        ' with the 50 owed.
        Online("DELETE FROM Judgment WHERE AccountNumber = 'P230'")
        Dim pause As Short = DraraFen.RecoveryModule.p_shoTimer
        DraraFen.RecoveryModule.p_shoTimer = 100
        Click(f.cmdPayAsYouGo1)
        DraraFen.RecoveryModule.p_shoTimer = pause
        Assert.Equal("P230|50", m_Data.Sql(W, "SELECT AccountNumber, OweTotal FROM Payment1"))
    End Sub

    <Fact>
    Public Sub DebtorReceiptCopiesACourtAddressWithAnApostrophe()
        Dim f = AccountToPrint("P330", "JCMonthlyStatement) VALUES ('" & DraraFenFixture.CompanyID & "', '0', '0', ''); " &
            "INSERT INTO NonScheduledLetters (Account, LetterName, LetterPath, OnlineID) VALUES (1, 'Receipt', 'C:\DraraFen\Forms\MrptDebtorStatus.rpt', '" & DraraFenFixture.CompanyID)
        f.txtCourtAddress.Text = "1 King's Rd"
        ' The receipt here is printed with the judgment option chosen and the second debtor
        ' selected.
        f.rdoJudgment.Checked = True
        Click(f.CmdLockUnlockDebtor)
        Click(f.CmdAddNew)
        f.txtD_LAST_NAME2.Text = "Roe"
        f.rdoDebtor2.Checked = True
        f.lstLetters.SelectedIndex = 0
        MelvaNexStart.MouseClick(f.lstLetters)
        Click(f.cmdPrint)
        Assert.Equal("P330|1 King's Rd", m_Data.Sql(W, "SELECT AccountNumber, CourtAddress FROM Judgment"))
    End Sub
End Class
