''' <summary>
''' FrmToDoList: the daily queues and the records they open, printing the scheduled
''' letters (report stand-in and mail-merge documents), labels and envelopes. The screen is the
''' menu's default instance, as FrmAccount reads the chosen line back from it. The queues read the
''' local company database; printing switches to the company's online database, as the code does.
''' </summary>
Public Class DraraFenToDoTests

    ''' <summary>
    ''' Company ID written into the OnlineID of every seeded row. The tests expect it again inside
    ''' the hidden tail at the end of each list line.
    ''' </summary>
    Private Shared ReadOnly C As String = DraraFenFixture.CompanyID

    ''' <summary>
    ''' Returns today shifted by n days as ISO yyyy-MM-dd text; for example, Day(-5) is five days
    ''' ago. Some columns are instead seeded with ToShortDateString, and the asserts rebuild
    ''' whichever form the screen echoes back for that column.
    ''' </summary>
    Private Shared Function Day(n As Integer) As String
        Return Today.AddDays(n).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>One account or debtor for each queue, and one just outside each filter.</summary>
    Private Shared Sub SeedQueues(d As DataFolder)
        ' Shared INSERT prefix for the six Judgment rows. Each tuple is closed by e, which
        ' supplies the WhoAssigned, Judgment and OnlineID values for the last three columns.
        Dim j As String = "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, JC_Agreement_Name, AccountSubStatus, AgreementSent, SOLDate, LastWorked, WhoAssigned, Judgment, OnlineID) VALUES "
        ' Closes a tuple with collector TESTER, Judgment 1 and the company ID. For A6 the Replace
        ' turns TESTER into OTHER, so A6 matches the contract and SOL dates but belongs to another
        ' collector and must stay off both queues.
        Dim e As String = ", 'TESTER', 1, '" & C & "')"
        ' Expiring windows of 30 days: A1's agreement sent five days ago and A2's SOL ten days
        ' ahead fall inside them, while A3's SOL ninety days out is expected only in the
        ' garnishment queue. A4 has a review due yesterday and another five days ahead. A5 has all
        ' ten review dates blank and was last worked forty days ago. A1 to A3 get a review a month
        ' ahead, and only A5 is expected in WIP. D1 and D2 are both linked to A2, but only D1 is
        ' flagged Poss_Execution.
        d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesOther (OnlineID, ExpiringAgreement, ExpiringSOL, JCJudgmentFee, JCCollectionFee) VALUES ('" & C & "', '30', '30', '0', '0');" &
            j & "('A1', 'Contract Debtor', 'ACME', 'Contract Out-S', '" & Day(-5) & "', NULL, NULL" & e & ", ('A2', 'SOL Debtor', 'ACME', 'Working', NULL, '" & Day(10) & "', NULL" & e &
            ", ('A3', 'Garn Debtor', 'ACME', 'Working', NULL, '" & Day(90) & "', NULL" & e & ", ('A4', 'Review Debtor', 'ACME', 'Working', NULL, NULL, NULL" & e &
            ", ('A5', 'Idle Debtor', 'ACME', 'Working', NULL, NULL, '" & Day(-40) & "'" & e & ", ('A6', 'Not Mine', 'ACME', 'Contract Out-S', '" & Day(-5) & "', '" & Day(10) & "', NULL" & e.Replace("TESTER", "OTHER") & ";" &
            "UPDATE Judgment SET ReviewDate1 = '" & Today.AddDays(-1).ToShortDateString() & "', ReviewDescription1 = 'Call the bank', ReviewAssigned1 = 'TESTER', ReviewDate2 = '" & Today.AddDays(5).ToShortDateString() & "', ReviewDescription2 = 'Later', ReviewAssigned2 = 'TESTER' WHERE AccountNumber = 'A4';" &
            "UPDATE Judgment SET ReviewDate1 = '', ReviewDate2 = '', ReviewDate3 = '', ReviewDate4 = '', ReviewDate5 = '', ReviewDate6 = '', ReviewDate7 = '', ReviewDate8 = '', ReviewDate9 = '', ReviewDate10 = '' WHERE AccountNumber = 'A5';" &
            "UPDATE Judgment SET ReviewDate1 = '" & Today.AddDays(30).ToShortDateString() & "' WHERE AccountNumber IN ('A1', 'A2', 'A3');" &
            "INSERT INTO Garnishments (AccountNumber, ActiveGarnishment, DebtorName1, GarnisheeName, Type, ServeDate, OnlineID) VALUES ('A3', 1, 'Garn Debtor', 'Big Employer', 'Wage', '" & Day(-60) & "', '" & C & "');" &
            "INSERT INTO Payment1 (AccountNumber, CurrentBalance, OnlineID) VALUES ('A3', 125.5, '" & C & "');" &
            "INSERT INTO DebtorLetters (AccountNumber, JDAgreementName, JCAgreementName, Letter12, PaymentStartDate, LastDate2, LastDueDate, OnlineID) VALUES ('A4', 'Review Debtor', 'ACME', 1, '" & Day(-90) & "', '" & Day(-10) & "', '" & Day(20) & "', '" & C & "');" &
            "INSERT INTO Debtors (IDNumber, D_LAST_NAME, D_FIRST_NAME, D_ADDRESS, D_CITY, D_STATE, D_ZIP, Active_Debtor, Judgment, Poss_Execution, OnlineID) VALUES " &
            "('D1', 'Smith', 'Jo', '1 Main St', 'Towson', 'MD', '21204', 1, 1, 1, '" & C & "'), ('D2', 'Jones', 'Al', '2 Main St', 'Towson', 'MD', '21204', 1, 1, 0, '" & C & "');" &
            "INSERT INTO DebtorIndex (IDNumber, AccountNumber, OnlineID) VALUES ('D1', 'A2', '" & C & "'), ('D2', 'A2', '" & C & "')")
    End Sub

    ''' <summary>Clicks the queue's button and returns the lines of the list it shows.</summary>
    Private Shared Function Queue(f As DraraFen.FrmToDoList, button As String, list As String) As String()
        ' Find with searchAllChildren True reaches buttons nested in panels. Index 0 throws if the
        ' name is wrong. PerformClick runs the handler synchronously, so the list is filled by the
        ' next line.
        DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
        Dim lst = DirectCast(f.Controls.Find(list, True)(0), ListBox)
        ' A queue button is expected to reveal its own list box as well as fill it.
        Assert.True(lst.Visible)
        ' The items are expected to be plain strings; Cast throws on any other item type.
        Return lst.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Queues_list_what_their_filters_compute()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            ' The menu's default instance is opened, since other screens read the chosen line back
            ' from it.
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            ' Every queue line is expected to end in one or more spaces, then "####", the company
            ' ID and "#####1". The leading " +" lets the padding vary, and the "$" forbids
            ' anything after it.
            Dim tail As String = " +####" & C & "#####1$"
            ' This is the only queue whose date is shown in yyyy/MM/dd form; the others use the
            ' short date format.
            Assert.Matches("^" & Today.AddDays(-5).ToString("yyyy/MM/dd") & " +TESTER +Contract Debtor +ACME +#A1" & tail, Assert.Single(Queue(f, "cmdContractsOut", "lstContractsOut")))
            Assert.Matches("^" & Today.AddDays(10).ToShortDateString() & " +SOL Debtor +TESTER +Working +#A2" & tail, Assert.Single(Queue(f, "cmdExpiringSOL", "lstExpiringSOL")))
            ' The garnishment line starts with at least two spaces. It shows the serve date sixty
            ' days back and the Payment1 balance, so 125.5 is formatted as $125.50.
            Assert.Matches("^  +" & Today.AddDays(-60).ToShortDateString() & " .*\$125\.50 +TESTER +Garn Debtor +Big Employer +Wage +#A3" & tail, Assert.Single(Queue(f, "cmdGarnishments", "lstGarnishment")))
            ' One active garnishment of type Wage is counted into the breakdown label as "1
            ' Wages".
            Assert.Equal("1 Wages;  0 Banks;  0 Other", f.lblBreakDown.Text)
            Assert.Matches("^" & Today.AddDays(-1).ToShortDateString() & " +Call the bank +Review Debtor +#A4" & tail, Assert.Single(Queue(f, "cmdGetReview", "lstReview")))
            ' PaymentStartDate and LastDate2 come back as the stored ISO text (Day(-90),
            ' Day(-10)), but LastDueDate is shown reformatted as a short date.
            Assert.Matches("^Review Debtor +TESTER +ACME +" & Day(-90) & " +" & Today.AddDays(20).ToShortDateString() & " +" & Day(-10) & " +#A4" & tail, Assert.Single(Queue(f, "cmdAllPayments", "lstAllPayments")))
            ' D2 has Poss_Execution 0, so only D1 is expected even though both debtors sit on
            ' account A2.
            Assert.Matches("^Smith, Jo +TESTER +#D1" & tail, Assert.Single(Queue(f, "cmdPossGarnishments", "lstPossGarnishments")))
            ' A5 is the only account with blank review dates and an old LastWorked. The WIP button
            ' also retitles the column header.
            Assert.Matches("^" & Today.AddDays(-40).ToShortDateString() & " +TESTER +Idle Debtor +Working +#A5" & tail, Assert.Single(Queue(f, "cmdWIP", "lstWIP")))
            Assert.Equal("Last Date Worked", f.lblHeader.Text)
            ' None of the seven queues may raise a message box on this seed.
            Assert.Empty(s.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Each row pairs a queue with the record its single line should open. Account numbers start
    ''' with A and debtor IDs with D, which picks the screen that is checked.
    ''' </summary>
    <Theory>
    <InlineData("cmdContractsOut", "lstContractsOut", "A1")>
    <InlineData("cmdExpiringSOL", "lstExpiringSOL", "A2")>
    <InlineData("cmdGarnishments", "lstGarnishment", "A3")>
    <InlineData("cmdGetReview", "lstReview", "A4")>
    <InlineData("cmdAllPayments", "lstAllPayments", "A4")>
    <InlineData("cmdWIP", "lstWIP", "A5")>
    <InlineData("cmdPossGarnishments", "lstPossGarnishments", "D1")>
    Public Sub Queue_line_opens_its_record(button As String, list As String, record As String)
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            Queue(f, button, list)
            Dim lst = DirectCast(f.Controls.Find(list, True)(0), ListBox)
            ' A line is selected first, because the double-click acts on the list's selection.
            lst.SelectedIndex = 0
            DraraFenScreenTests.Click(lst, "OnDoubleClick")
            ' The to-do screen is expected to be hidden rather than closed once the record opens.
            Assert.False(f.Visible)
            Assert.Empty(s.Messages)
            ' Debtor IDs open the debtor screen, and D1's last name proves the right debtor was
            ' loaded.
            If record.StartsWith("D") Then
                Assert.Equal("Smith", DraraFen.My.MyProject.Forms.FrmDebtor.txtD_LAST_NAME.Text)
            Else
                Assert.Equal(record, DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
            End If
        End Using
    End Sub

    ''' <summary>Opens the screen, closes the print dialog as the user's OK, and clicks a print button.</summary>
    Private Shared Function Print(s As DraraFenScreenTests.Signed, button As String, Optional opened As Action = Nothing) As DraraFen.FrmToDoList
        ' Opens the to-do screen, runs the optional callback, then clicks the print button. The
        ' callback runs after the screen has loaded but before the click, which lets a test change
        ' the database in between.
        Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
        If opened IsNot Nothing Then opened()
        ' The timer only ticks while a message loop runs, which here is the print dialog's own
        ' modal loop. Each tick sets DialogResult OK on any open form whose type name contains
        ' CommonDialog, which ends ShowDialog as if the user had confirmed. The Using block
        ' disposes the timer so it cannot fire into later code.
        Using closer As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each fm As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().FullName.Contains("CommonDialog")).ToList()
                                            fm.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            ' The click blocks here until the timer closes the dialog.
            DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
            ' Drains messages queued by the print run before the caller asserts.
            DraraFenScreenTests.Signed.Pump()
        End Using
        Return f
    End Function

    Private Shared Function Printed() As String
        ' Printed.txt collects the print calls made during the run. A missing file reads as "", so
        ' asserts against it never throw.
        Return If(File.Exists("Printed.txt"), File.ReadAllText("Printed.txt"), "")
    End Function

    <Fact>
    Public Sub Print_regular_paper_sends_the_due_letter_to_the_report_and_marks_it_printed()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Seeds the online database, where printing looks: letter 1 is due today for A1/D1,
            ' and PreferencesJudgments gives its report path and a copy count of 2.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, DebtPool, OnlineID) VALUES ('A1', 'Jo Smith', 'TESTER', 1, '', '" & C & "');" &
                "INSERT INTO Payment1 (AccountNumber, CurrentBalance, LastPayment2, OnlineID) VALUES ('A1', 300, 0, '" & C & "');" &
                "INSERT INTO PreferencesJudgments (OnlineID, Path1_J, CopiesJ1) VALUES ('" & C & "', 'C:\DraraFen\Reports\JLetter1.rpt', '2');" &
                "INSERT INTO DebtorLetters (AccountNumber, IDNumber, Letter1, OnlineID) VALUES ('A1', 'D1', 1, '" & C & "');" &
                "INSERT INTO LetterTable (AccountNumber, IDNumber, Type, LetterNumber, PrintDate, MailingName, Address, City, State, Zip, OnlineID) VALUES ('A1', 'D1', 'J', '1', '" & Today.ToShortDateString() & "', 'Jo Smith', '1 Main St', 'Towson', 'MD', '21204', '" & C & "')")
            Dim f = Print(s, "cmdPrintRegularPaper")
            ' The report path and the copy count are taken from PreferencesJudgments.
            Assert.Contains(" PrintToPrinter report=C:\DraraFen\Reports\JLetter1.rpt copies=2 ", Printed())
            ' The history remark joins the letter's name, the mailing address (two spaces before
            ' the ZIP) and Payment1's 300 shown as $300.00.
            Assert.Matches("^A1\|.* TESTER:Letter: Demand Letter - Printed for Jo Smith, 1 Main St, Towson, MD  21204 : Current Balance: \$300\.00$", d.Sql(DraraFenFixture.OnlineDb, "SELECT AccountNumber, HistoryRemark FROM PrintHistory"))
            ' After printing, the letter flag is cleared to 0 and today's date is stamped beside
            ' it.
            Assert.Equal("0|" & Today.ToShortDateString(), d.Sql(DraraFenFixture.OnlineDb, "SELECT Letter1, PrintedDateLetter1 FROM DebtorLetters"))
            ' The print lock taken for the run is removed again, so no lock row remains.
            Assert.Equal("0", d.Sql(DraraFenFixture.OnlineDb, "SELECT count(*) FROM PrintLock"))
            Assert.Equal("0", f.lblRegularPaper.Text)
            Assert.Equal(3, s.Messages.Count)
            ' The second of the three messages reports how many letters were sent.
            Assert.StartsWith("1 letter(s) sent to printer.", s.Messages(1))
        End Using
    End Sub

    <Fact>
    Public Sub Print_other_paper_fills_the_mail_merge_tables_and_opens_each_document()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' A1 is a judgment account and A2 a collection account. Each picks up its own
            ' mail-merge document 01: JMerge01 for A1 and CMerge01 for A2. A1 also has letter 2,
            ' which is set for other paper.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, Collection, DebtPool, OnlineID) VALUES ('A1', 'Jo Smith', 'TESTER', 1, 0, '', '" & C & "'), ('A2', 'Al Jones', 'TESTER', 0, 1, '', '" & C & "');" &
                "INSERT INTO DefinedLabels (OnlineID, JMailMerge01, CMailMerge01) VALUES ('" & C & "', 'Court Notice', 'Dunning Notice');" &
                "INSERT INTO PreferencesJudgments (OnlineID, MailMergePath01, Path2_J, UnScheduledJ_2, OtherPaperJ_2, Letter2_J) VALUES ('" & C & "', 'C:\DraraFen\Forms\JMerge01.doc', 'C:\DraraFen\Forms\JLetter2.doc', 1, 1, 'Notice of Levy');" &
                "INSERT INTO LetterTable (AccountNumber, IDNumber, Type, LetterNumber, PrintDate, MailingName, Address, City, State, Zip, OnlineID) VALUES ('A1', 'D1', 'J', '2', '" & Today.ToShortDateString() & "', 'Jo Smith', '1 Main St', 'Towson', 'MD', '21204', '" & C & "');" &
                "INSERT INTO PreferencesCollections (OnlineID, MailMergePath01) VALUES ('" & C & "', 'C:\DraraFen\Forms\CMerge01.doc');" &
                "INSERT INTO DebtorLetters (AccountNumber, IDNumber, PrintDateMerge01, OnlineID) VALUES ('A1', 'D1', '" & Today.ToShortDateString() & "', '" & C & "'), ('A2', 'D2', '" & Today.ToShortDateString() & "', '" & C & "');" &
                "INSERT INTO Debtors (IDNumber, D_LAST_NAME, D_FIRST_NAME, D_MAILNAME, D_ADDRESS, D_CITY, D_STATE, D_ZIP, OnlineID) VALUES ('D1', 'Smith', 'Jo', 'Jo Smith', '1 Main St', 'Towson', 'MD', '21204', '" & C & "'), ('D2', 'Jones', 'Al', 'Al Jones', '2 Main St', 'Towson', 'MD', '21204', '" & C & "')")
            ' This flag lives in the local Main database, not the online one. It is what gets Jo
            ' Smith's row into MailMergeEnvelopes.
            d.Sql(DraraFenFixture.Main, "INSERT INTO NeedEnvelopes (OnlineID, NeedEnvelope2JJD1) VALUES ('" & C & "', 1)")
            Print(s, "cmdPrintOtherPaper")
            ' Database that receives the per-document merge tables read below.
            Dim w As String = "C:\DraraFen\DraraFenW.mdb"
            Assert.Equal("A1|D1|C:\DraraFen\Forms\JMerge01.doc", d.Sql(w, "SELECT AccountNumber, DebtorID, LetterPath FROM MailMergeLetterJ01"))
            Assert.Equal("A2|D2|C:\DraraFen\Forms\CMerge01.doc", d.Sql(w, "SELECT AccountNumber, DebtorID, LetterPath FROM MailMergeLetterC01"))
            ' Both debtors are copied into the M database for the merge documents to read.
            Assert.Equal("D1|Smith" & vbLf & "D2|Jones", d.Sql("C:\DraraFen\DraraFenM.mdb", "SELECT IDNumber, D_LAST_NAME FROM Debtors ORDER BY 1"))
            Assert.Equal("A1|D1|C:\DraraFen\Forms\JLetter2.doc", d.Sql(w, "SELECT AccountNumber, DebtorID, LetterPath FROM LetterJ02"))
            Assert.Contains("Jo Smith|1 Main St|Towson|MD|21204", d.Sql(w, "SELECT MailName1, Address1, City, State, Zip FROM MailMergeEnvelopes"))
            ' The documents do not exist, so messages one to four are open failures. Their order
            ' is letter 2, the collection merge, the judgment merge, and then the envelope.
            Dim opened As String() = s.Messages.Skip(1).Take(4).Select(Function(m) m.Trim()).ToArray()
            Assert.Equal({"JLetter2.doc", "CMerge01.doc", "JMerge01.doc", "Envelope_MailMerge.doc"}.Select(Function(x) "Unable to open mail merge document located at: C:\DraraFen\Forms\" & x), opened)
            ' The count of three covers letter 2 and the two merge documents; the envelope is not
            ' counted.
            Assert.StartsWith("3 letter(s) sent to printer.", s.Messages(5))
            ' Ordering by AutoNumber returns the history rows in the order printing wrote them.
            Dim history As String = d.Sql(DraraFenFixture.OnlineDb, "SELECT AccountNumber, HistoryRemark FROM PrintHistory ORDER BY AutoNumber")
            Assert.Matches("^A1\|.* TESTER:Letter: Notice of Levy - Printed for Jo Smith, 1 Main St, Towson, MD  21204 : Current Balance: \$0\.00\n" &
                           "A2\|.* TESTER:Document: Dunning Notice - Printed: Current Balance: \$0\.00\nA1\|.* TESTER:Document: Court Notice - Printed: Current Balance: \$0\.00$", history)
            ' Both PrintDateMerge01 values are cleared to NULL, so the merges are no longer due.
            Assert.Equal("2", d.Sql(DraraFenFixture.OnlineDb, "SELECT count(*) FROM DebtorLetters WHERE PrintDateMerge01 IS NULL"))
            ' Documents of this kind go through mail merge only, never through the report printer.
            Assert.DoesNotContain("PrintToPrinter", Printed())
        End Using
    End Sub

    <Fact>
    Public Sub Printing_stops_while_locked_without_a_report_path_or_without_permission()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Another user's lock exists before the screen opens. The label names that user, and
            ' the click finds nothing to print and shows a single message.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO PrintLock (WhoOpened, OnlineID) VALUES ('OTHER', '" & C & "')")
            Dim f = Print(s, "cmdPrintRegularPaper")
            Assert.Equal("Printing has been locked by: OTHER", f.Label3.Text)
            Assert.StartsWith("You do not have any Regular Paper letters to print!", Assert.Single(s.Messages))
        End Using
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' A letter is due but no PreferencesJudgments row exists, so the path check fails with
            ' error P2. Nothing is sent, Letter1 stays 1, and no history is written.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Judgment (AccountNumber, Judgment, DebtPool, OnlineID) VALUES ('A1', 1, '', '" & C & "');" &
                "INSERT INTO DebtorLetters (AccountNumber, IDNumber, Letter1, OnlineID) VALUES ('A1', 'D1', 1, '" & C & "');" &
                "INSERT INTO LetterTable (AccountNumber, IDNumber, Type, LetterNumber, PrintDate, OnlineID) VALUES ('A1', 'D1', 'J', '1', '" & Today.ToShortDateString() & "', '" & C & "')")
            Print(s, "cmdPrintRegularPaper")
            Assert.StartsWith("Error P2: You have an invalid path for letter: Judgment Letter # 1", s.Messages(1))
            Assert.StartsWith("0 letters sent to printer.", s.Messages(2))
            Assert.Equal("1|0", d.Sql(DraraFenFixture.OnlineDb, "SELECT Letter1, (SELECT count(*) FROM PrintHistory) FROM DebtorLetters"))
        End Using
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' The rights array is a public shared field of RecoveryModule, reached by reflection.
            ' Zeroing element 1 is enough to refuse Print Other Paper.
            Dim rights = DirectCast(GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen.RecoveryModule").GetField("p_shoToDoPrintLetters").GetValue(Nothing), Short())
            rights(1) = 0
            Print(s, "cmdPrintOtherPaper")
            Assert.StartsWith("You do not have permission to print!", Assert.Single(s.Messages))
        End Using
        ' None of the three refused runs may reach the printer.
        Assert.Equal("", Printed())
    End Sub

    <Fact>
    Public Sub Print_locked_by_another_user_after_the_screen_opened_gives_the_screen_and_printer_back()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Judgment (AccountNumber, Judgment, DebtPool, OnlineID) VALUES ('A1', 1, '', '" & C & "');" &
                "INSERT INTO DebtorLetters (AccountNumber, IDNumber, Letter1, OnlineID) VALUES ('A1', 'D1', 1, '" & C & "');" &
                "INSERT INTO LetterTable (AccountNumber, IDNumber, Type, LetterNumber, PrintDate, OnlineID) VALUES ('A1', 'D1', 'J', '1', '" & Today.ToShortDateString() & "', '" & C & "')")
            ' The lock is inserted only after the screen has opened, so the check made at click
            ' time is the one that stops the print.
            Dim f = Print(s, "cmdPrintRegularPaper", Sub() d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO PrintLock (WhoOpened, OnlineID) VALUES ('OTHER', '" & C & "')"))
            Assert.Equal("Printing has been locked by: OTHER", f.Label3.Text)
            ' The controls disabled for printing must all be enabled again.
            Assert.True(f.cmdExit.Enabled AndAlso f.cmdPrintRegularPaper.Enabled AndAlso f.lstReview.Enabled)
            ' The progress panel is hidden again and its timer stopped.
            Assert.False(f.Panel2.Visible OrElse f.Timer4.Enabled)
            ' Two SetDefaultPrinter calls are logged: one switching to the print printer and one
            ' switching back.
            Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(Printed(), " SetDefaultPrinter ").Count)
            ' The other user's lock row is left untouched.
            Assert.Equal("OTHER", d.Sql(DraraFenFixture.OnlineDb, "SELECT WhoOpened FROM PrintLock"))
            Assert.Single(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Labels_and_envelopes_list_the_users_due_letters_for_the_documents()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Identical rows go into both the local and the online database, so the result does
            ' not depend on which one these buttons read.
            For Each db As String In {DraraFenFixture.Main, DraraFenFixture.OnlineDb}
                ' The doubled quote stores the name Jo O'Smith. A2 belongs to OTHER and must not
                ' be copied.
                d.Sql(db, "INSERT INTO Judgment (AccountNumber, WhoAssigned, Judgment, OnlineID) VALUES ('A1', 'TESTER', 1, '" & C & "'), ('A2', 'OTHER', 1, '" & C & "');" &
                    "INSERT INTO LetterTable (AccountNumber, Type, LetterNumber, PrintDate, MailingName, Address, City, State, Zip, OnlineID) VALUES ('A1', 'J', '1', '" & Today.ToShortDateString() & "', 'Jo O''Smith', '1 Main St', 'Towson', 'MD', '21204', '" & C & "'), ('A2', 'J', '1', '" & Today.ToShortDateString() & "', 'Al Jones', '2 Main St', 'Towson', 'MD', '21204', '" & C & "')")
            Next
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            For Each button As String In {"cmdPrintL", "cmdPrintE"}
                DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
                DraraFenScreenTests.Signed.Pump()
                ' Only TESTER's letter is copied into the M database, with the apostrophe intact.
                ' This is checked after each of the two buttons.
                Assert.Equal("Jo O'Smith|1 Main St|Towson|MD|21204", d.Sql("C:\DraraFen\DraraFenM.mdb", "SELECT MailingName, Address, City, State, Zip FROM LetterTable"))
            Next
            ' Each button then tries to open its document link, which fails here and shows one
            ' message per button.
            Assert.Equal({"Unable to open link that was clicked.", "Unable to open link that was clicked."}, s.Messages.Select(Function(m) m.Trim()))
        End Using
    End Sub

    <Fact>
    Public Sub WIP_lists_an_account_without_a_sub_status()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            ' A NULL sub-status must not drop A5 from WIP.
            d.Sql(DraraFenFixture.Main, "UPDATE Judgment SET AccountSubStatus = NULL WHERE AccountNumber = 'A5'")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            Assert.Matches("Idle Debtor .*#A5 ", Assert.Single(Queue(f, "cmdWIP", "lstWIP")))
        End Using
    End Sub

    <Fact>
    Public Sub WIP_lists_an_account_whose_review_dates_were_never_set()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            ' Builds "ReviewDate1 = NULL, …, ReviewDate10 = NULL", so the dates are NULL rather
            ' than the empty strings SeedQueues wrote.
            d.Sql(DraraFenFixture.Main, "UPDATE Judgment SET " & String.Join(", ", Enumerable.Range(1, 10).Select(Function(n) "ReviewDate" & n & " = NULL")) & " WHERE AccountNumber = 'A5'")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            Assert.Matches("Idle Debtor .*#A5 ", Assert.Single(Queue(f, "cmdWIP", "lstWIP")))
        End Using
    End Sub

    <Fact>
    Public Sub Queues_fill_when_the_expiring_day_counts_are_not_set()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            ' With both day counts NULL, the contracts queue must still list A1 and raise no
            ' error.
            d.Sql(DraraFenFixture.Main, "UPDATE PreferencesOther SET ExpiringSOL = NULL, ExpiringAgreement = NULL")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            Assert.Matches("Contract Debtor .*#A1 ", Assert.Single(Queue(f, "cmdContractsOut", "lstContractsOut")))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Payment_history_lists_a_payment_of_an_account_without_saved_payments()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Seeds one payment of 50 three days ago in Payment1's second slot only. The test name
            ' treats the account as having no saved payments.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, Casenumber, AwardDate, WhoAssigned, Judgment, OnlineID) VALUES ('A1', 'Jo Smith', 'C-1', '" & Today.AddDays(-20).ToShortDateString() & "', 'TESTER', 1, '" & C & "');" &
                "INSERT INTO Payment1 (AccountNumber, LastDate2, LastPayment2, LastDate3, OnlineID) VALUES ('A1', '" & Day(-3) & "', 50, '" & Day(-20) & "', '" & C & "')")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            f.cmdShowPayments.PerformClick()
            ' The payment history line shows $50.00 and ends with the agreement name and the
            ' account number.
            Assert.Matches("\$50\.00 .*Jo Smith +#A1$", Assert.Single(f.lstHistory.Items.Cast(Of String)))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Print_regular_paper_prints_the_letter_of_an_account_without_a_second_payment()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' This seed has no LastPayment2 column, unlike the earlier regular-paper test, so the
            ' second payment is NULL.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, DebtPool, OnlineID) VALUES ('A1', 'Jo Smith', 'TESTER', 1, '', '" & C & "');" &
                "INSERT INTO Payment1 (AccountNumber, CurrentBalance, OnlineID) VALUES ('A1', 300, '" & C & "');" &
                "INSERT INTO PreferencesJudgments (OnlineID, Path1_J, CopiesJ1) VALUES ('" & C & "', 'C:\DraraFen\Reports\JLetter1.rpt', '2');" &
                "INSERT INTO DebtorLetters (AccountNumber, IDNumber, Letter1, OnlineID) VALUES ('A1', 'D1', 1, '" & C & "');" &
                "INSERT INTO LetterTable (AccountNumber, IDNumber, Type, LetterNumber, PrintDate, MailingName, OnlineID) VALUES ('A1', 'D1', 'J', '1', '" & Today.ToShortDateString() & "', 'Jo Smith', '" & C & "')")
            Print(s, "cmdPrintRegularPaper")
            Assert.Contains(" PrintToPrinter report=C:\DraraFen\Reports\JLetter1.rpt copies=2 ", Printed())
            Assert.StartsWith("1 letter(s) sent to printer.", s.Messages(1))
        End Using
    End Sub

    <Fact>
    Public Sub Verify_addresses_lists_and_flags_a_debtor_whose_address_is_due()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            ' Flags D1's address as due for verification; D2 keeps its seeded state.
            d.Sql(DraraFenFixture.Main, "UPDATE Debtors SET VerifiedAddress = 1 WHERE IDNumber = 'D1'")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            ' The address is joined as street, city, state, ZIP with commas, and the line ends
            ' with "#D1" and the usual tail.
            Assert.Matches("^Smith, Jo +1 Main St, Towson, MD, 21204 +#D1 +####" & C & "#####1$", Assert.Single(f.lstVerifyAddresses.Items.Cast(Of String)))
            ' Loading the screen also marks D1 with NeedVerify = 1 in the Main database.
            Assert.Equal("D1", d.Sql(DraraFenFixture.Main, "SELECT IDNumber FROM Debtors WHERE NeedVerify = 1"))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Mark_all_copies_each_record_once_with_both_field_lists()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            d.Sql(DraraFenFixture.Main, "UPDATE Debtors SET Remarks = 'Call first' WHERE IDNumber = 'D1'")
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            ' The handler is private, so it is invoked through reflection with the button as
            ' sender, the same as a click.
            GetType(DraraFen.FrmToDoList).GetMethod("CmdMarkAllDebtors_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.cmdMarkAllDebtors, EventArgs.Empty})
            Dim m As String = "C:\DraraFen\DraraFenM.mdb"
            ' Each debtor is copied once. D1 keeps its Remarks and D2's are empty.
            Assert.Equal("D1|Smith|Call first" & vbLf & "D2|Jones|", d.Sql(m, "SELECT IDNumber, D_LAST_NAME, Remarks FROM Debtors ORDER BY IDNumber"))
            ' Both index rows link to A2 and are copied once each.
            Assert.Equal("A2|D1" & vbLf & "A2|D2", d.Sql(m, "SELECT AccountNumber, IDNumber FROM DebtorIndex ORDER BY IDNumber"))
            Assert.Empty(s.Messages)
        End Using
    End Sub

End Class
