' Drives the needed-searches, maintenance, calling-list and admin screens against rows seeded into
' the Main database. Each test seeds data through DataFolder.Sql, opens a screen in a Signed
' session, and reads its list boxes and count labels. A test then follows a double-click into the
' account or debtor screen, or a button that fills Contact1 in Contact2.mdb and sets
' RecoveryModule.p_strFromScreen. The Debtor helper supplies the usual debtor, index link and
' judgment account in one SQL string. Default form instances and RecoveryModule fields are shared,
' so tests dispose the default screens they open, and the one test that changes p_strSeeType
' restores it.
Imports System.Reflection

''' <summary>
''' DraraFen's work lists: the needed-searches screen (FrmWIP), the maintenance screen
''' (FrmMaintenance), the calling list (FrmCollection) and the admin screen's lists, each opened as the
''' menu opens it in the signed-in session of DraraFenScreenTests.Signed.
''' </summary>
Public Class DraraFenWorkListTests

    ''' <summary>
    ''' Company ID put into every seeded OnlineID and expected in each list line's hidden tail.
    ''' </summary>
    Private Const Co As String = DraraFenFixture.CompanyID

    ''' <summary>Debtor <paramref name="id"/> owing on judgment account <paramref name="acc"/> assigned to TESTER.</summary>
    Private Shared Function Debtor(id As String, name As String, acc As String, Optional cols As String = "", Optional vals As String = "") As String
        ' Three INSERTs, each ending in ';', so several calls can be concatenated into one batch.
        ' cols must begin with ", " and vals must supply the same number of values. For example,
        ' Debtor("D1", "Never", "A1", ", Skiptrace_Needed", ", 1") adds Skiptrace_Needed = 1. The
        ' debtor is marked Judgment 1 and Collection 0.
        Return "INSERT INTO Debtors (IDNumber, D_LAST_NAME, D_FIRST_NAME, Judgment, Collection, OnlineID" & cols & ") VALUES ('" & id & "', '" & name & "', 'Al', 1, 0, '" & Co & "'" & vals & ");" &
            "INSERT INTO DebtorIndex (IDNumber, AccountNumber, OnlineID) VALUES ('" & id & "', '" & acc & "', '" & Co & "');" &
            "INSERT INTO Judgment (AccountNumber, WhoAssigned, Judgment, OnlineID) VALUES ('" & acc & "', 'TESTER', 1, '" & Co & "');"
    End Function

    <Fact>
    Public Sub WIP_lists_needed_searches_opens_the_account_and_fills_QuickCollect()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' skiptrace_days is 30. D1, never searched, and D2, searched 40 days ago, are due. D3,
            ' searched 10 days ago, is not, and D4 needs no search, hence "2 Due".
            d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesSearches (OnlineID, judgment01, skiptrace_days) VALUES ('" & Co & "', 1, '30');" &
                  Debtor("D1", "Never", "A1", ", Skiptrace_Needed", ", 1") &
                  Debtor("D2", "Old", "A2", ", Skiptrace_Needed, Skiptrace_Date", ", 1, '" & Today.AddDays(-40).ToString("yyyy-MM-dd") & "'") &
                  Debtor("D3", "Recent", "A3", ", Skiptrace_Needed, Skiptrace_Date", ", 1, '" & Today.AddDays(-10).ToString("yyyy-MM-dd") & "'") &
                  Debtor("D4", "NotNeeded", "A4"))
            Dim f = s.Open(New DraraFen.FrmWIP)
            Assert.Equal("2 Due", f.lblNumberDue01.Text)
            ' The first 25 characters of each line are the name column.
            Assert.Equal({"Never, Al", "Old, Al"}, f.lstSearch_01.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 25).Trim()))
            ' The line shows the collector and the last search date as a short date, then "#D2"
            ' and the tail.
            Assert.Matches("^Old, Al +TESTER +" & Today.AddDays(-40).ToShortDateString() & " +#D2####" & Co & "#####1$", f.lstSearch_01.Items(1))
            f.lstSearch_01.SelectedIndex = 1
            DraraFenScreenTests.Click(f.lstSearch_01, "OnDoubleClick")
            ' This screen is disposed when it opens the account, unlike the to-do screen, which
            ' only hides.
            Assert.True(f.IsDisposed)
            Assert.Equal("A2", DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
            ' Disposing the default instance makes the next test or step get a fresh account
            ' screen.
            DraraFen.My.MyProject.Forms.FrmAccount.Dispose()
            f = s.Open(New DraraFen.FrmWIP)
            ' The first list is enlarged before QuickCollect is filled, and both due accounts are
            ' expected in Contact1.
            f.cmdEnlarge1.PerformClick()
            f.cmdPopQuickCollect.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            Assert.Equal("A1|1|" & Co & vbLf & "A2|1|" & Co, d.Sql("C:\DraraFen\Contact2.mdb", "SELECT ACCOUNTNO, strDatabase, OnlineID FROM Contact1 ORDER BY 1"))
            Assert.Equal("collectionmenu", DraraFen.RecoveryModule.p_strFromScreen)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WIP_search_list_drops_kinds_and_states_the_preferences_exclude_and_shows_others_work_to_admin()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Dim needed As String = ", Search02_Needed, Search02_Date"
            ' Search 02 allows judgments but not collections. D2 has an active payment and D3 is
            ' switched to collection by the UPDATE at the end; both are expected to be left out.
            ' D4 is due (searched 31 days ago) but is assigned to Limbo.
            d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesSearches (OnlineID, judgment02, collection02, PaymentsMade02, search02_days) VALUES ('" & Co & "', 1, 0, 1, '30');" &
                  Debtor("D1", "Listed", "A1", needed, ", 1, NULL") & Debtor("D2", "Paying", "A2", needed & ", Active_Payment", ", 1, NULL, 1") &
                  Debtor("D3", "Collect", "A3", needed, ", 1, NULL") & Debtor("D4", "Other", "A4", needed, ", 1, '" & Today.AddDays(-31).ToString("yyyy-MM-dd") & "'") &
                  "UPDATE Debtors SET Judgment = 0, Collection = 1 WHERE IDNumber = 'D3'; UPDATE Judgment SET WhoAssigned = 'Limbo' WHERE AccountNumber = 'A4';")
            Dim f = s.Open(New DraraFen.FrmWIP)
            Assert.Equal({"Listed, Al"}, f.lstSearch_02.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 25).Trim()))
            ' With the admin box ticked, Reset lists every collector's work, so D4 appears.
            f.chkAdmin.Checked = True
            f.cmdReset.PerformClick()
            ' The order of the two lines is not fixed, so they are sorted before comparing.
            Assert.Equal({"Listed, Al", "Other, Al"}, f.lstSearch_02.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 25).Trim()).OrderBy(Function(x) x))
            Assert.Equal("2 Due", f.lblNumberDue02.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Maintenance_lists_what_needs_mending_opens_it_and_fills_QuickCollect()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' D1 has a birth date and D2 has none; only D2 is expected in list 06. A1 is closed
            ' with agreement names and A3 is closed with a reason, giving list 09 one line and
            ' list 10 two lines.
            d.Sql(DraraFenFixture.Main, Debtor("D1", "Jones", "A1", ", D_MAILNAME, Active_Debtor, D_DOB", ", 'Al Jones', 1, '1/2/1970'") &
                  Debtor("D2", "Brown", "A2", ", D_MAILNAME, Active_Debtor", ", 'Bo Brown', 1") &
                  "UPDATE Judgment SET JD_Agreement_Name = 'Jones Debt', JC_Agreement_Name = 'Court', Closed = 1 WHERE AccountNumber = 'A1';" &
                  "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, Closed, ReasonForClose, OnlineID) VALUES ('A3', 'Reason Given', 'TESTER', 1, 1, 'Paid', '" & Co & "')")
            Dim f = s.Open(New DraraFen.FrmMaintenance)
            Assert.Matches("^Bo Brown +#D2 +####" & Co & "#####1$", Assert.Single(f.lstSearch_06.Items.Cast(Of String)))
            Assert.Matches("^Jones Debt +TESTER +#A1 +####" & Co & "#####1$", Assert.Single(f.lstSearch_09.Items.Cast(Of String)))
            ' The first 24 characters of each line hold the agreement name.
            Assert.Equal({"Jones Debt", "Reason Given"}, f.lstSearch_10.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 24).Trim()))
            Assert.Equal("2 Due", f.lblNumberDue10.Text)
            f.lstSearch_09.SelectedIndex = 0
            DraraFenScreenTests.Click(f.lstSearch_09, "OnDoubleClick")
            Assert.True(f.IsDisposed)
            Assert.Equal("A1", DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
            DraraFen.My.MyProject.Forms.FrmAccount.Dispose()
            f = s.Open(New DraraFen.FrmMaintenance)
            f.lstSearch_06.SelectedIndex = 0
            DraraFenScreenTests.Click(f.lstSearch_06, "OnDoubleClick")
            ' A double-click in list 06 opens the debtor screen, which shows D2's mailing name.
            Assert.Equal("Bo Brown", DraraFen.My.MyProject.Forms.FrmDebtor.txtD_MAILNAME.Text)
            DraraFen.My.MyProject.Forms.FrmDebtor.Dispose()
            f = s.Open(New DraraFen.FrmMaintenance)
            f.cmdEnlarge10.PerformClick()
            f.cmdPopQuickCollect.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            ' Enlarging list 10 sends its two accounts, A1 and A3, to QuickCollect.
            Assert.Equal("A1|1|" & Co & vbLf & "A3|1|" & Co, d.Sql("C:\DraraFen\Contact2.mdb", "SELECT ACCOUNTNO, strDatabase, OnlineID FROM Contact1 ORDER BY 1"))
            Assert.Equal("collectionmenu", DraraFen.RecoveryModule.p_strFromScreen)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Maintenance_lists_accounts_without_debtors_and_pre_assignment_payments_not_entered()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Closes a Judgment tuple with TESTER, Judgment 1, Purged 0 and the company ID.
            Dim c As String = "', 'TESTER', 1, 0, '" & Co & "')"
            ' A2 and A3 have no debtor, so both are expected in list 14. A1 paid 100 before
            ' assignment with no "P" payment entered, A2 paid nothing, and A3 has its "P" entry,
            ' so only A1 lands in list 16.
            d.Sql(DraraFenFixture.Main, Debtor("D1", "Jones", "A1") & "UPDATE Judgment SET Purged = 0;" &
                  "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, Purged, OnlineID) VALUES ('A2', 'No Debtor" & c & ", ('A3', 'Entered" & c & ";" &
                  "INSERT INTO Payment1 (AccountNumber, PaidPreAssignment, OnlineID) VALUES ('A1', 100, '" & Co & "'), ('A2', 0, '" & Co & "'), ('A3', 40, '" & Co & "');" &
                  "INSERT INTO Payment2 (AccountNumber, AccountType, OnlineID) VALUES ('A3', 'P', '" & Co & "')")
            Dim f = s.Open(New DraraFen.FrmMaintenance)
            ' Each line is split on '#': the name comes before the first mark and the account
            ' number after it.
            Assert.Equal({"No Debtor|A2", "Entered|A3"}, f.lstSearch_14.Items.Cast(Of String).Select(Function(x) x.Split("#"c)(0).Trim() & "|" & x.Split("#"c)(1).Trim()))
            Assert.Equal("2 Due", f.lblNumberDue14.Text)
            ' A1 paid before assignment and has no "P" payment entered; A3's is entered.
            Assert.Matches("^ +#A1 +####" & Co & "#####1$", Assert.Single(f.lstSearch_16.Items.Cast(Of String)))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Collection_builds_a_calling_list_from_the_checked_accounts()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' Gives each account the agreement name "Court " plus its number, and sets Closed true
            ' only for A3, which must stay off the list.
            d.Sql(DraraFenFixture.Main, Debtor("D1", "Jones", "A1") & Debtor("D2", "Brown", "A2") & Debtor("D3", "Adams", "A3") &
                  "UPDATE Judgment SET JC_Agreement_Name = 'Court ' || AccountNumber, Closed = (AccountNumber = 'A3');")
            Dim f = s.Open(New DraraFen.FrmCollection)
            ' The list is sorted by name, with closed A3 left out.
            Assert.Equal({"Brown, Al", "Jones, Al"}, f.CheckedListBox1.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 40).Trim()))
            Assert.Matches("^Brown, Al +Court A2 +#A2$", f.CheckedListBox1.Items(0))
            ' Clicking with nothing ticked shows a message and keeps the screen open.
            f.cmdPopSelectAccounts.PerformClick()
            Assert.False(f.IsDisposed)
            ' Ticks Jones (index 1), so A1 is the only account sent to Contact1 and the first
            ' opened.
            f.CheckedListBox1.SetItemChecked(1, True)
            f.cmdPopSelectAccounts.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            Assert.True(f.IsDisposed)
            Assert.Equal("A1|1|" & Co, d.Sql("C:\DraraFen\Contact2.mdb", "SELECT ACCOUNTNO, strDatabase, OnlineID FROM Contact1"))
            Assert.Equal("collectionmenu", DraraFen.RecoveryModule.p_strFromScreen)
            Assert.Equal("There are no accounts selected!", Assert.Single(s.Messages).Trim())
            Assert.Equal("A1", DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Collection_calls_my_workable_accounts_above_a_balance()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Dim c As String = ", 1, '" & Co & "')"
            ' A1 owes 500 and is workable. A2 owes only 50. A3 has an active execution. A4 belongs
            ' to Limbo.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, WhoAssigned, Active_Execution, Judgment, OnlineID) VALUES ('A1', 'TESTER', 0" & c & ", ('A2', 'TESTER', 0" & c & ", ('A3', 'TESTER', 1" & c & ", ('A4', 'Limbo', 0" & c & ";" &
                  "INSERT INTO Payment1 (AccountNumber, CurrentBalance, OnlineID) SELECT AccountNumber, CASE AccountNumber WHEN 'A2' THEN 50 ELSE 500 END, OnlineID FROM Judgment")
            Dim f = s.Open(New DraraFen.FrmCollection)
            ' No balance exceeds 1000, so the dialer finds nothing and shows its message.
            f.txtValue.Text = "1000"
            f.rdoAmount.Checked = True
            f.CmdManualDialer.PerformClick()
            Assert.Equal("You do not have any accounts to review!", Assert.Single(s.Messages).Trim())
            ' At 100 only A1 qualifies, and the screen closes after filling Contact1.
            f.txtValue.Text = "100"
            f.CmdManualDialer.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            ' Not A2 (balance 50), A3 (active execution) nor A4 (another collector's).
            Assert.Equal("A1|1|" & Co, d.Sql("C:\DraraFen\Contact2.mdb", "SELECT ACCOUNTNO, strDatabase, OnlineID FROM Contact1"))
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Collection_takes_the_calling_list_from_a_workbook()
        ' The picker timer is in the Using block so it stops ticking once the test ends.
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d), picker As New Timer With {.Interval = 100, .Enabled = True}
            d.Sql(DraraFenFixture.Main, Debtor("D7", "Seven", "A7") & Debtor("D3", "Three", "A3"))
            Dim f = s.Open(New DraraFen.FrmCollection)
            ' The folder the user last took a file from.
            DraraFenScreenTests.Signed.SetGlobal("p_strInitialDirectoryLetters", d.Dir)
            ' The user picks the workbook in the file dialog and presses Open: what Mono's Open button does, less its
            ' write to ~/.recently-used (shared by every run on the machine, and broken by parallel ones).
            AddHandler picker.Tick, Sub()
                                        ' Mono's file dialog form has the type name DialogForm.
                                        ' The workbook path is set before the dialog is closed
                                        ' with OK.
                                        For Each x As Form In Application.OpenForms.Cast(Of Form).Where(Function(y) y.GetType().Name = "DialogForm").ToList()
                                            f.OpenFileDialog1.FileName = Path.Combine(DataFolder.RepoRoot, "tests", "SuiteTests", "CallingList.xlsx")
                                            GetType(FileDialog).GetField("disable_form_closed_event", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f.OpenFileDialog1, True)
                                            x.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            ' The spreadsheet source is chosen, so the dialer asks for a file instead of querying
            ' accounts.
            f.rdoSpread.Checked = True
            f.CmdManualDialer.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            ' The workbook's [Sheet1$] AccountNumber column, its blank cell left out.
            Assert.Equal("A7|1|" & Co & vbLf & "A3|1|" & Co, d.Sql("C:\DraraFen\Contact2.mdb", "SELECT ACCOUNTNO, strDatabase, OnlineID FROM Contact1"))
            Assert.True(f.IsDisposed)
            Assert.Equal("A7", DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Admin_lists_promises_to_pay_payments_owed_and_close_requests()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Dim due As String = Today.AddDays(5).ToString("yyyy-MM-dd")
            ' A1 promised 50 on a review date five days ahead. A2 owes 75 due that same day. A2
            ' and A3 both request closing.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, JC_Agreement_Name, WhoAssigned, Judgment, Collection, PTPAmount2, ReviewDate2, RequestClose, OnlineID) VALUES " &
                  "('A1', 'Promiser', 'Court One', 'TESTER', 1, 0, '50', '" & due & "', 0, '" & Co & "'), ('A2', 'Owes Us', 'Court Two', 'Limbo', 0, 1, '', NULL, 1, '" & Co & "'), ('A3', 'Closer', '', 'TESTER', 1, 0, NULL, NULL, 1, '" & Co & "');" &
                  "INSERT INTO Payment1 (AccountNumber, OweTotal, DateOwed, OnlineID) VALUES ('A1', 0, NULL, '" & Co & "'), ('A2', 75, '" & due & "', '" & Co & "')")
            Dim f = s.Open(New DraraFen.FrmAdmin)
            ' FindString matches by prefix, so the user line is found by its leading space and
            ' name.
            f.lstUsers.SelectedIndex = f.lstUsers.FindString(" Tester")
            DraraFenScreenTests.Click(f.lstUsers)
            ' FrmAdmin_Load shows these two only when p_shoAdminAdmin is 2, which it never is (it sets 1 just before).
            f.cmdPTP.Visible = True
            f.cmdPayments.Visible = True
            Dim lists As New List(Of String)
            For Each b In {f.cmdPTP, f.cmdPayments, f.cmdRequest}
                b.PerformClick()
                DraraFenScreenTests.Signed.Pump()
                ' Records the header along with the lines, because each button retitles the header
                ' label.
                lists.Add(f.lblWIPHeader.Text & ": " & String.Join(vbLf, f.lstAccess1.Items.Cast(Of String)))
            Next
            Dim shown As String = Today.AddDays(5).ToShortDateString()
            Assert.Matches("^Promise To Pay:  Tester: " & shown & " +Promiser - J +TESTER +Court One +#A1$", lists(0))
            Assert.Matches("^Payments Owed:  Tester: " & shown & " +Owes Us - C +Limbo +Court Two +#A2$", lists(1))
            ' The close-request list names the account type in full and keeps the header text
            ' shown.
            Assert.Matches("^Recent Date Worked:  Tester: +Owes Us - Collection +Limbo +Court Two +#A2\n +Closer - Judgment +TESTER +#A3$", lists(2))
            f.lstAccess1.SelectedIndex = 1
            DraraFenScreenTests.Click(f.lstAccess1)
            ' Clicking the second line loads A3 into the account label.
            Assert.Equal("A3", f.lblAccountNumber.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Collection_lists_work_without_a_sub_status_and_a_selected_collectors_due_reviews()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' A1 has no sub-status and a review due yesterday assigned to Limbo. A2 is contracted
            ' out and is expected to stay off WIP.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, WhoAssigned, Judgment, AccountSubStatus, ReviewDate1, ReviewAssigned1, OnlineID) VALUES " &
                  "('A1', 'TESTER', 1, NULL, '" & Today.AddDays(-1).ToString("yyyy-MM-dd") & "', 'Limbo', '" & Co & "'), ('A2', 'TESTER', 1, 'Contract Out-S', NULL, NULL, '" & Co & "')")
            Dim f = s.Open(New DraraFen.FrmCollection)
            ' All statuses of my accounts: A1 has no sub-status, A2 is contracted out.
            Assert.Equal({"A1"}, f.lstWIP.Items.Cast(Of String))
            ' Choosing Limbo and resetting lists that collector's due reviews, which brings back
            ' A1.
            f.lstWhoAssigned.SelectedIndex = f.lstWhoAssigned.FindStringExact("Limbo")
            f.cmdResetList1.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            Assert.Equal({"A1"}, f.lstReview.Items.Cast(Of String))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Collection_lets_accounts_be_ticked_again_after_none_were_selected()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            d.Sql(DraraFenFixture.Main, Debtor("D1", "Jones", "A1"))
            Dim f = s.Open(New DraraFen.FrmCollection)
            f.cmdPopSelectAccounts.PerformClick()
            Assert.Equal("There are no accounts selected!", Assert.Single(s.Messages).Trim())
            ' After the empty-selection message, the list must still accept ticks.
            Assert.True(f.CheckedListBox1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Maintenance_lists_zero_percent_creditors_of_the_account_and_of_its_other_creditors()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            ' A1's own percentage is 0. A2's is 50, but its other creditor's is 0, so both are
            ' listed.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, CreditorID, PercentPrincipal, OnlineID) VALUES " &
                  "('A1', 'Own Zero', 'TESTER', 1, 'C1', '0', '" & Co & "'), ('A2', 'Other Zero', 'TESTER', 1, 'C1', '50', '" & Co & "');" &
                  "INSERT INTO OtherCreditors (AccountNumber, PercentPrincipal, OnlineID) VALUES ('A2', '0', '" & Co & "')")
            Dim f = s.Open(New DraraFen.FrmMaintenance)
            Assert.Equal({"Own Zero", "Other Zero"}, f.lstSearch_15.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 24).Trim()))
            Assert.Equal("2 Due", f.lblNumberDue15.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WIP_lists_nothing_without_an_error_when_neither_judgments_nor_collections_are_to_be_seen()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesSearches (OnlineID, judgment01, skiptrace_days) VALUES ('" & Co & "', 1, '30');" & Debtor("D1", "Never", "A1", ", Skiptrace_Needed", ", 1"))
            ' What the screen saves when it is closed with both boxes cleared.
            DraraFen.RecoveryModule.p_strSeeType(1, 2) = "6"
            ' p_strSeeType is shared module state, so Finally clears it even if an assert fails.
            Try
                Dim f = s.Open(New DraraFen.FrmWIP)
                ' Both boxes come back unchecked from the saved value, and the search list stays
                ' empty without an error.
                Assert.False(f.chkSeeJudgments.Checked Or f.chkSeeCollections.Checked)
                Assert.Empty(f.lstSearch_01.Items)
                Assert.Empty(s.Messages)
            Finally
                DraraFen.RecoveryModule.p_strSeeType(1, 2) = ""
            End Try
        End Using
    End Sub

End Class
