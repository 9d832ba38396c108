''' <summary>
''' FrmOwedCreditors, creditor remittance, opened as the menu opens it (DraraFenScreenTests.Signed):
''' the creditors paid; the creditor statements and summary and the debtor and garnishee statements, each
''' printed through the report stand-in (Printed.txt) from the work tables of DraraFenW.mdb; the PDF
''' statements; the summary e-mailed with its PDF to an SMTP listener on this machine (Debian's aiosmtpd).
''' </summary>
Public Class DraraFenOwedCreditorsTests
    Implements IDisposable

    Private Const Id As String = DraraFenFixture.CompanyID
    ''' <summary>
    ''' This is the DraraFenW.mdb file where the statement work tables are checked.
    ''' </summary>
    Private Const Wdb As String = "C:\DraraFen\DraraFenW.mdb"
    ''' <summary>Answers the print dialog with OK (the session's timer answers the message boxes).</summary>
    Private WithEvents m_Printer As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub ClosePrintDialog(sender As Object, e As EventArgs) Handles m_Printer.Tick
        ' The filter takes every open form defined in System.Windows.Forms other than a message
        ' box. The list is copied first, because setting DialogResult closes a modal form and
        ' changes OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Namespace = "System.Windows.Forms" AndAlso Not x.GetType().Name.Contains("MessageBox")).ToList()
            f.DialogResult = DialogResult.OK
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes each test class instance, so the timer stops with its test.
        m_Printer.Dispose()
    End Sub

    ''' <summary>
    ''' Judgment account A1 (debtor Dan Debtor) owes its client ACME Credit (CR1, monthly statements) $150;
    ''' each statement's report is set in Preferences as C:\DraraFen\Letters\column.rpt.
    ''' </summary>
    Private Shared Sub Owing(d As DataFolder)
        ' Each of these Preferences columns is set to a path built from its own name. For example,
        ' JDMonthly becomes 'C:\DraraFen\Letters\JDMonthly.rpt'.
        Dim cols As String = "JCMonthlyStatement, JCStatementOfAccount, JCPayments, JCStatusReport, JDMonthly, GarnisheeMonthly"
        ' Payment1 gives A1 a balance of 550: principal 500 plus interest 20 plus court costs 30.
        ' OweTotal of 150 is what the creditor is owed.
        d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, C_PrimaryEmail, Active_Creditor, MonthlyUpdates, OnlineID) VALUES ('CR1', 'ACME Credit', 'acme@localhost', 1, 1, '" & Id & "');" &
              "INSERT INTO Judgment (AccountNumber, CreditorID, JC_Agreement_Name, JD_Agreement_Name, Casenumber, Judgment, AccountSubStatus, OnlineID) VALUES ('A1', 'CR1', 'ACME Credit', 'Dan Debtor', 'C-1', 1, '', '" & Id & "');" &
              "INSERT INTO Payment1 (AccountNumber, OweTotal, DateOwed, CurrentPrincipal, CurrentInterest, CurrentRecoveryFees, CurrentOJCFees, CurrentCourtCosts, CurrentBalance, PerDiem, OnlineID) VALUES ('A1', 150, '2026-01-05', 500, 20, 0, 0, 30, 550, 0.1, '" & Id & "');" &
              "INSERT INTO PreferencesOther (OnlineID, " & cols & ") VALUES ('" & Id & "', " & String.Join(", ", cols.Split(","c).Select(Function(c) "'C:\DraraFen\Letters\" & c.Trim() & ".rpt'")) & ")")
    End Sub

    Private Shared Function Printed(d As DataFolder) As String()
        ' Each line is cut from the space before " report=" onward. A line without it gets IndexOf
        ' -1 + 1 = 0, stays whole, and is dropped unless it already begins with "report=".
        Return File.ReadAllLines(Path.Combine(d.Dir, "Printed.txt")).Select(Function(x) x.Substring(x.IndexOf(" report=") + 1)).Where(Function(x) x.StartsWith("report=")).ToArray()
    End Function

    ''' <summary>The user's click on one of the screen's buttons.</summary>
    Private Shared Sub Run(b As Button)
        b.PerformClick()
        ' Pump runs after the click so the screen's queued work is done before the asserts.
        DraraFenScreenTests.Signed.Pump()
    End Sub

    <Fact>
    Public Sub Creditor_paid_is_saved_and_lowers_what_is_owed()
        ' Both objects are disposed at the end of the block, the session before the data folder.
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' The account also owes another creditor, Beta Bank (CR2), $80.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, OnlineID) VALUES ('CR2', 'Beta Bank', '" & Id & "');" &
                  "INSERT INTO OtherCreditors (RecordID, AccountNumber, CreditorID, DateOwed, OweTotal, OnlineID) VALUES ('R2', 'A1', 'CR2', '2026-02-05', 80, '" & Id & "')")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            ' Each line holds the date as yyyy/MM/dd, the creditor, the debtor, the amount and
            ' then keys. Here the keys end in 1 for the Payment1 row and in 2 for the
            ' OtherCreditors row.
            Assert.Matches("^2026/01/05 +ACME Credit +Dan Debtor +\$150\.00 +#CR1##A11$", f.lstCreditorList.Items(0))
            Assert.Matches("^2026/02/05 +Beta Bank +Dan Debtor +\$80\.00 +#CR2##A12$", f.lstCreditorList.Items(1))
            ' The total owed is 150 + 80 = $230.00.
            Assert.Equal("$230.00", f.lblOwed2Creditors.Text)
            ' Each entry gives a row, an amount and a memo. The middle entry leaves the amount
            ' empty.
            For Each pay In {"0|50|Check 101", "1||", "1|30|Wire 9"}
                f.lstCreditorList.SelectedIndex = CInt(pay.Split("|"c)(0))
                ' The double-click loads the selected row into the payment fields.
                DraraFenScreenTests.Click(f.lstCreditorList, "OnDoubleClick")
                f.txtOJCPayment.Text = pay.Split("|"c)(1)
                f.txtPaymentMemo.Text = pay.Split("|"c)(2)
                Run(f.cmdSaveCreditorsPaid)
            Next
            ' The empty amount is refused with a message and saves nothing.
            Assert.StartsWith("You need a payment amount!", Assert.Single(s.Messages))
            ' Two rows are saved, in AutoNumber order, dated today in the short date form.
            Assert.Equal("A1|CR1|" & Today.ToShortDateString() & "|50|Check 101" & vbLf & "A1|CR2|" & Today.ToShortDateString() & "|30|Wire 9",
                         d.Sql(DraraFenFixture.Main, "SELECT AccountNumber, CreditorID, PaymentDate, PaymentAmount, PaymentMemo FROM CreditorsPaid ORDER BY AutoNumber"))
            ' Each payment lowers its own source row: 150 − 50 = 100 in Payment1 and 80 − 30 = 50
            ' in OtherCreditors.
            Assert.Equal("100 50", d.Sql(DraraFenFixture.Main, "SELECT OweTotal FROM Payment1") & " " & d.Sql(DraraFenFixture.Main, "SELECT OweTotal FROM OtherCreditors"))
            ' The total is recomputed as 100 + 50 = $150.00.
            Assert.Equal("$150.00", f.lblOwed2Creditors.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Statement_prints_each_creditors_statement_then_the_paid_accounts_statement_and_payments()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' A1 is marked satisfied and given one payment to the creditor.
            d.Sql(DraraFenFixture.Main, "UPDATE Judgment SET Satisfied = 1; INSERT INTO CreditorsPaid (AccountNumber, CreditorID, PaymentDate, PaymentAmount, PaymentMemo, OnlineID) VALUES ('A1', 'CR1', '2026-02-01', 40, 'Check 7', '" & Id & "')")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            ' Unticking this box makes the payments report print too, as the third report.
            f.chkNoJCpaymentsPrint.Checked = False
            Run(f.cmdStatement)
            Assert.Equal({"report=C:\DraraFen\Letters\JCMonthlyStatement.rpt", "report=C:\DraraFen\Letters\JCStatementOfAccount.rpt", "report=C:\DraraFen\Letters\JCPayments.rpt"},
                         Printed(d).Select(Function(x) Strings.Left(x, x.IndexOf(" copies"))))
            Assert.StartsWith("Make sure to turn on your printer", Assert.Single(s.Messages))
            ' The statement's work tables: the creditor's accounts, the account, its balance and the last payments to the creditor.
            Assert.Equal("A1|CR1|150", d.Sql(Wdb, "SELECT AccountNumber, CreditorID, OweTotal FROM Accounts2Print"))
            Assert.Equal("A1|C-1|Dan Debtor", d.Sql(Wdb, "SELECT AccountNumber, Casenumber, JD_Agreement_Name FROM Judgment"))
            Assert.Equal("500|20|550", d.Sql(Wdb, "SELECT CurrentPrincipal, CurrentInterest, CurrentBalance FROM Payment1"))
            Assert.Equal("A1|2/1/2026|$40.00|Check 7", d.Sql(Wdb, "SELECT AccountNumber, CreditorDate1, PaymentAmount1, AppMemo1 FROM LastCreditorPayments"))
        End Using
    End Sub

    <Fact>
    Public Sub PDF_statements_are_saved_under_the_creditors_name()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' The name holds "&" and ".", which must not reach the file name.
            d.Sql(DraraFenFixture.Main, "UPDATE Creditors SET C_CreditorsIDName = 'ACME Credit & Co.'")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            Run(f.cmdPDFStatement)
            ' The file name drops "&" and ".". The spaces around "&" stay, giving "ACME Credit  Co
            ' " and then the date. The Windows-style path is not rooted on this machine, so
            ' Path.Combine puts it under the data folder.
            Dim pdf As String = Path.Combine(d.Dir, "C:\DraraFen\PDF Statements\ACME Credit  Co " & Today.ToString("yyyy-MM-dd") & ".pdf")
            ' The exported file's text names the monthly statement report in PDF format.
            Assert.StartsWith("Export report=C:\DraraFen\Letters\JCMonthlyStatement.rpt format=PortableDocFormat", File.ReadAllText(pdf))
            ' Nothing is printed when the statements go to PDF.
            Assert.False(File.Exists(Path.Combine(d.Dir, "Printed.txt")))
            Assert.StartsWith("Your PDF statements will be saved at: C:\DraraFen\PDF Statements\", Assert.Single(s.Messages))
            Assert.Equal("CR1|" & Id, d.Sql(Wdb, "SELECT CreditorID, OnlineID FROM MonthlyStatementsTable"))
            Assert.Equal("A1|CR1|150", d.Sql(Wdb, "SELECT AccountNumber, CreditorID, OweTotal FROM Accounts2Print"))
        End Using
    End Sub

    <Fact>
    Public Sub Summary_prints_the_status_report_of_each_creditor_due_one()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' Beta Bank wants no monthly statement: it is left out unless picked by name.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('CR2', 'Beta Bank', 1, '" & Id & "');" &
                  "INSERT INTO Judgment (AccountNumber, CreditorID, Casenumber, Judgment, OnlineID) VALUES ('A2', 'CR2', 'C-2', 1, '" & Id & "');" &
                  "INSERT INTO Payment1 (AccountNumber, OweTotal, OnlineID) VALUES ('A2', 80, '" & Id & "')")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            Run(f.cmdSummary)
            ' Only CR1 wants monthly statements, so one status report prints.
            Assert.Equal({"report=C:\DraraFen\Letters\JCStatusReport.rpt copies=1 collated=True pages=0-0"}, Printed(d))
            Assert.Equal("A1|CR1|150", d.Sql(Wdb, "SELECT AccountNumber, CreditorID, OweTotal FROM Accounts2Print"))
            ' Picking Beta Bank by name and clicking adds it to the next summary.
            f.lstCreditorNames.SelectedIndex = f.lstCreditorNames.FindString("Beta Bank")
            DraraFenScreenTests.Click(f.lstCreditorNames)
            Run(f.cmdSummary)
            Assert.Equal(2, Printed(d).Length)
            ' The second run prints a second report, and its work table holds both creditors'
            ' accounts.
            Assert.Equal("A1|CR1|150" & vbLf & "A2|CR2|80", d.Sql(Wdb, "SELECT AccountNumber, CreditorID, OweTotal FROM Accounts2Print ORDER BY 1"))
        End Using
    End Sub

    <Fact>
    Public Sub Summary_is_emailed_with_its_PDF_to_creditors_with_an_address()
        ' Binding port 0 makes the system pick a free port. The listener is stopped at once so the
        ' SMTP server can take that port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' A unique folder per run receives the delivered mail.
        Dim box As String = Path.Combine(Path.GetTempPath(), "mail-" & Guid.NewGuid().ToString("N"))
        ' aiosmtpd listens on the loopback port, and its Mailbox handler stores each message in
        ' the folder.
        Using smtp As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & port & " -c aiosmtpd.handlers.Mailbox " & box) With {.UseShellExecute = False})
            Try
                ' This tries up to 100 connections, 100 ms apart (about 10 seconds), and stops at
                ' the first that succeeds.
                For i As Integer = 1 To 100 ' until the listener answers
                    Try
                        Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                        End Using
                        Exit For
                    Catch ex As Net.Sockets.SocketException
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
                    Owing(d)
                    ' The outgoing mail settings point at the listener. Beta Bank wants monthly
                    ' statements but has no e-mail address.
                    d.Sql(DraraFenFixture.Main, "UPDATE PreferencesOther SET OutEmail = 'office@localhost', ReplyTo = 'office@localhost', OutMail = '127.0.0.1', SMPTPort = '" & port & "';" &
                          "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, Active_Creditor, MonthlyUpdates, OnlineID) VALUES ('CR2', 'Beta Bank', 1, 1, '" & Id & "');" &
                          "INSERT INTO Judgment (AccountNumber, CreditorID, Casenumber, Judgment, OnlineID) VALUES ('A2', 'CR2', 'C-2', 1, '" & Id & "');" &
                          "INSERT INTO Payment1 (AccountNumber, OweTotal, OnlineID) VALUES ('A2', 80, '" & Id & "')")
                    ' The letterhead name as a screen that re-reads the company info leaves it in W.
                    d.Sql(Wdb, "INSERT INTO CompanyInfo (CoNameLH) VALUES ('Fixture Recovery')")
                    Dim f = s.Open(New DraraFen.FrmOwedCreditors)
                    Run(f.cmdSummaryEmail)
                    ' The summary run goes ahead only after Continue is pressed.
                    Run(f.cmdContinue)
                    ' Beta Bank has no e-mail address: its summary is printed.
                    Assert.Equal({"report=C:\DraraFen\Letters\JCStatusReport.rpt copies=1 collated=True pages=0-0"}, Printed(d))
                    ' CR1's summary PDF is saved under Monthly by creditor ID before it is
                    ' attached.
                    Assert.StartsWith("Export report=C:\DraraFen\Letters\JCStatusReport.rpt format=PortableDocFormat", File.ReadAllText(Path.Combine(d.Dir, "C:\DraraFen\Monthly\CR1.pdf")))
                End Using
                ' Assert.Single checks that exactly one message landed in the mailbox's "new"
                ' folder.
                Dim mail As String = File.ReadAllText(Assert.Single(Directory.GetFiles(Path.Combine(box, "new"))))
                ' The Mailbox handler adds X-RcptTo with the envelope recipient, which must be
                ' CR1's address.
                Assert.Contains("X-RcptTo: acme@localhost", mail)
                Assert.Contains("Subject: Statement From Fixture Recovery", mail)
                ' Mono takes the whole literal name as the file name (no "\" separator here).
                Assert.Matches("content-disposition: attachment; filename=""[^""]*CR1\.pdf""", mail)
            Finally
                ' The listener is killed and its folder deleted whether or not the asserts pass.
                smtp.Kill()
                Directory.Delete(box, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Debtor_and_garnishee_statements_print_for_last_months_payers()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' This gives the 10th of last month: back to the 1st, one month earlier, plus 9 days.
            ' On any day of March it gives February 10.
            Dim day As String = Today.AddDays(1 - Today.Day).AddMonths(-1).AddDays(9).ToString("yyyy-MM-dd")
            ' The month's payments are 25 from D1 (in Payment1), 30 through G1 and 10 through G2.
            ' G2 is a bank garnishment.
            d.Sql(DraraFenFixture.Main, "UPDATE Payment1 SET DebtorPay2 = 'D1', LastDate2 = '" & day & "', LastPayment2 = 25;" &
                  "INSERT INTO Debtors (IdNumber, D_MAILNAME, D_ADDRESS, D_CITY, D_State, D_Zip, OnlineID) VALUES ('D1', 'Dan Debtor', '1 Main St', 'Towson', 'MD', '21204', '" & Id & "');" &
                  "INSERT INTO DebtorIndex (IdNumber, AccountNumber, OnlineID) VALUES ('D1', 'A1', '" & Id & "');" &
                  "INSERT INTO Garnishees (IdNumber, FullName, Address1, Address2, OnlineID) VALUES ('G1', 'Big Employer', '9 Work Rd', 'Towson MD', '" & Id & "');" &
                  "INSERT INTO Garnishments (GarnisheeIdNumber, AccountNumber, Type, DebtorName1, OnlineID) VALUES ('G1', 'A1', 'Wage', 'Dan Debtor', '" & Id & "'), ('G2', 'A1', 'Bank', 'Dan Debtor', '" & Id & "');" &
                  "INSERT INTO Garnishees (IdNumber, FullName, OnlineID) VALUES ('G2', 'First Bank', '" & Id & "');" &
                  "INSERT INTO Payment2 (IdNumber, AccountNumber, PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees, OJC_Fees, Court_Costs, OnlineID) VALUES ('G1', 'A1', '" & day & "', 30, 0, 5, 0, 0, 0, '" & Id & "'), ('G2', 'A1', '" & day & "', 10, 0, 0, 0, 0, 0, '" & Id & "')")
            ' What the work tables hold when each statement prints (the run empties them after).
            d.Sql(Wdb, "CREATE TABLE Seen (Snap TEXT); CREATE TRIGGER Snap AFTER UPDATE ON MonthlyDetailTable WHEN NEW.AccountNumber <> '' AND OLD.AccountNumber = '' BEGIN " &
                  "INSERT INTO Seen SELECT NEW.AccountNumber || ' ' || NEW.IDNumber || ' ' || IFNULL((SELECT group_concat(D_MAILNAME) FROM Debtors), '') || '/' || IFNULL((SELECT group_concat(FullName) FROM Garnishees), '') || ' ' || " &
                  "(SELECT group_concat(Payment, ',') FROM Payment2) || ' ' || (SELECT CurrentBalance FROM Payment1); END;")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            Run(f.cmdDebtorStatements)
            Run(f.cmdGarnisheeStatements)
            ' Each run prints once: the debtor report first, then the garnishee report.
            Assert.Equal({"report=C:\DraraFen\Letters\JDMonthly.rpt copies=1 collated=True pages=0-0", "report=C:\DraraFen\Letters\GarnisheeMonthly.rpt copies=1 collated=True pages=0-0"}, Printed(d))
            ' The account and payer, the debtor or garnishee (a debtor copied stays for the next run), the month's payments and the
            ' balance; a bank garnishee (G2) gets no statement.
            Assert.Equal("A1 D1 Dan Debtor/ 25,30,10 550" & vbLf & "A1 G1 Dan Debtor/Big Employer 25,30,10 550", d.Sql(Wdb, "SELECT * FROM Seen"))
            ' GarPrint is empty after the garnishee run.
            Assert.Equal("0", d.Sql(Wdb, "SELECT count(*) FROM GarPrint"))
            ' The two runs raise two message boxes in all.
            Assert.Equal(2, s.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Debtor_statement_prints_for_a_payer_of_a_judgment_without_a_sub_status()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            Dim day As String = Today.AddDays(1 - Today.Day).AddMonths(-1).AddDays(9).ToString("yyyy-MM-dd")
            ' A NULL sub-status must not keep the account's payer from a statement.
            d.Sql(DraraFenFixture.Main, "UPDATE Judgment SET AccountSubStatus = NULL;" &
                  "INSERT INTO Debtors (IdNumber, D_MAILNAME, OnlineID) VALUES ('D1', 'Dan Debtor', '" & Id & "');" &
                  "INSERT INTO Payment2 (IdNumber, AccountNumber, PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees, OJC_Fees, Court_Costs, OnlineID) VALUES ('D1', 'A1', '" & day & "', 25, 0, 0, 0, 0, 0, '" & Id & "')")
            Run(s.Open(New DraraFen.FrmOwedCreditors).cmdDebtorStatements)
            Assert.Equal({"report=C:\DraraFen\Letters\JDMonthly.rpt copies=1 collated=True pages=0-0"}, Printed(d))
        End Using
    End Sub

    <Fact>
    Public Sub Other_creditor_without_a_creditor_record_is_listed_under_its_agreement_name()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' Beta Bank (CR2) has a creditor record; CR9 has none, so its row takes the account's JC agreement name.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, OnlineID) VALUES ('CR2', 'Beta Bank', '" & Id & "');" &
                  "INSERT INTO OtherCreditors (RecordID, AccountNumber, CreditorID, DateOwed, OweTotal, OnlineID) VALUES ('R2', 'A1', 'CR2', '2026-02-05', 80, '" & Id & "'), ('R3', 'A1', 'CR9', '2026-03-05', 20, '" & Id & "')")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            Assert.Matches("^2026/02/05 +Beta Bank +Dan Debtor +\$80\.00 +#CR2##A12$", f.lstCreditorList.Items(1))
            ' CR9 has no Creditors row, so its line takes the account's JC agreement name. Lines
            ' are ordered by date.
            Assert.Matches("^2026/03/05 +ACME Credit +Dan Debtor +\$20\.00 +#CR9##A12$", f.lstCreditorList.Items(2))
        End Using
    End Sub

    <Fact>
    Public Sub Statement_keeps_the_accounts_paid_pre_assignment()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' The satisfied account carries 25 paid before assignment.
            d.Sql(DraraFenFixture.Main, "UPDATE Judgment SET Satisfied = 1; UPDATE Payment1 SET PaidPreAssignment = 25")
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            f.chkNoJCpaymentsPrint.Checked = False
            Run(f.cmdStatement)
            ' The work copy of Payment1 keeps both the balance and PaidPreAssignment.
            Assert.Equal("550|25", d.Sql(Wdb, "SELECT CurrentBalance, PaidPreAssignment FROM Payment1"))
        End Using
    End Sub

    <Fact>
    Public Sub Debtor_statement_of_an_account_without_Payment1_takes_no_figures_of_the_account_before()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            ' This gives the 10th of last month, as in the garnishee test above.
            Dim day As String = Today.AddDays(1 - Today.Day).AddMonths(-1).AddDays(9).ToString("yyyy-MM-dd")
            ' Account A2 (debtor Dora) paid last month too, but has no Payment1 row.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, CreditorID, Casenumber, Judgment, AccountSubStatus, OnlineID) VALUES ('A2', 'CR1', 'C-2', 1, '', '" & Id & "');" &
                  "INSERT INTO Debtors (IdNumber, D_MAILNAME, OnlineID) VALUES ('D1', 'Dan Debtor', '" & Id & "'), ('D2', 'Dora Debtor', '" & Id & "');" &
                  "INSERT INTO Payment2 (IdNumber, AccountNumber, PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees, OJC_Fees, Court_Costs, OnlineID) VALUES ('D1', 'A1', '" & day & "', 25, 0, 0, 0, 0, 0, '" & Id & "'), ('D2', 'A2', '" & day & "', 10, 0, 0, 0, 0, 0, '" & Id & "')")
            Run(s.Open(New DraraFen.FrmOwedCreditors).cmdDebtorStatements)
            ' Both payers of last month get a statement.
            Assert.Equal(2, Printed(d).Length)
            ' A2's row in the work Payment1 has no balance, rather than A1's 550 carried over.
            Assert.Equal("A1|550" & vbLf & "A2|", d.Sql(Wdb, "SELECT AccountNumber, CurrentBalance FROM Payment1 ORDER BY 1"))
        End Using
    End Sub

End Class
