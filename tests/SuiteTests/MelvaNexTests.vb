''' <summary>MelvaNex's jobs, each started as DraraFen starts it: ToApps names the screen, FrmStartUp opens it.</summary>
Public Class MelvaNexTests

    <Fact>
    Public Sub Heartbeat_then_closing_hands_back_to_DraraFen()
        ' Opening the screen named Preferences must produce an FrmPreferences. The heartbeat check
        ' then takes the current StillHere value and waits until a later read differs, so the
        ' screen is shown to refresh that value while it stays open.
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Assert.Equal("FrmPreferences", m.Screen.GetType().Name)
            Dim first As String = d.Sql(m.W, "SELECT StillHere FROM FromApps")
            MelvaNexStart.WaitFor(Function() d.Sql(m.W, "SELECT StillHere FROM FromApps") <> first)
            m.Screen.Close()
            ' Closing the screen leaves WhichScreen empty and writes the screen it came from
            ' ("preferences"), SendHome = 1 and NeedPermissions = 1. The two tables are
            ' cross-joined, so each holds a single row.
            Assert.Equal("|preferences|1|1", d.Sql(m.W, "SELECT WhichScreen, pw_strFromScreen, SendHome, NeedPermissions FROM ToApps, FromApps"))
            ' On close, the permission row is marked "From" and carries pw_shoAdminGen1s = 1 and
            ' pw_shoAdminGen2s = 0.
            Assert.Equal("From|1|0", d.Sql(m.W, "SELECT ToFrom, pw_shoAdminGen1s, pw_shoAdminGen2s FROM ToFromAppsPermissions1"))
        End Using
    End Sub

    <Fact>
    Public Sub Started_with_no_screen_asked_for_it_hands_back_to_DraraFen_when_its_wait_is_over()
        ' The executable runs under mono with no screen argument. Its working directory is the
        ' data folder, so it reads and writes that folder's databases.
        Using d As New DataFolder(), p As Process = Process.Start(New ProcessStartInfo("mono", "MelvaNex.exe") With {.UseShellExecute = False, .WorkingDirectory = d.Dir})
            Dim blnEnded As Boolean = p.WaitForExit(60000) ' TimerToFrom waits 20 s
            ' If the process is still running after 60 seconds, it is killed before the assertion
            ' fails, so no stray process outlives the test.
            If Not blnEnded Then p.Kill()
            Assert.True(blnEnded)
            ' Even with no screen asked for, the program sets SendHome to "1" before it exits.
            Assert.Equal("1", d.Sql(MelvaNexStart.W, "SELECT SendHome FROM FromApps"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_save_writes_company_info_e_mail_colours_and_statement_choice()
        Using d As New DataFolder()
            ' The save writes into existing rows, so the test seeds a CompanyInfo row and a
            ' PreferencesOther row for ONLINE1 first. The old company name is overwritten.
            d.Sql(MelvaNexStart.Main, "INSERT INTO CompanyInfo (OnlineID, Company_Name) VALUES ('ONLINE1', 'Old'); INSERT INTO PreferencesOther (OnlineID) VALUES ('ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                f.txtCompanyName.Text = "O'Hara Recovery"
                f.txtCompanyContact.Text = "Ann"
                f.txtCompanyAddress1.Text = "1 Main St"
                f.txtCompanyAddress2.Text = "Baltimore, MD 21201"
                f.txtCompanyPhone1.Text = "555-0100"
                f.txtCompanyEmail.Text = "ann@example.com"
                ' Mail server and port go through the Type helper rather than a direct Text
                ' assignment, unlike the company fields above.
                MelvaNexStart.Type(f.txtOutMail, "localhost")
                MelvaNexStart.Type(f.txtSMPTPort, "25")
                ' cmdDefault2 and cmdColor6 set the stored DefaultColor to 2 and MoveColor to 6.
                ' The button number is the value written.
                MelvaNexStart.Click(f.cmdDefault2)
                MelvaNexStart.Click(f.cmdColor6)
                ' Index 3 of the monthly statement list is saved as the full path of
                ' rptCreditorStatementMonthly21.rpt.
                f.cboJCMonthlyStatement.SelectedIndex = 3
                f.CmdSave.PerformClick()
                Assert.Equal("localhost|25|2|6|C:\DraraFen\Letters\rptCreditorStatementMonthly21.rpt",
                             d.Sql(MelvaNexStart.Main, "SELECT OutMail, SMPTPort, DefaultColor, MoveColor, JCMonthlyStatement FROM PreferencesOther"))
                ' The company name contains an apostrophe, and it must come back from CompanyInfo
                ' unchanged.
                Assert.Equal("O'Hara Recovery", d.Sql(MelvaNexStart.Main, "SELECT Company_Name FROM CompanyInfo WHERE OnlineID = 'ONLINE1'"))
                ' The same name is also copied into RPSUsers as OnlineName1.
                Assert.Equal("O'Hara Recovery", d.Sql(MelvaNexStart.Rps, "SELECT OnlineName1 FROM RPSUsers"))
                ' Saving also closes the screen and hands back: WhichScreen is empty and SendHome
                ' is 1.
                Assert.Equal("|1", d.Sql(MelvaNexStart.W, "SELECT WhichScreen, SendHome FROM ToApps, FromApps"))
                Assert.Empty(m.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_add_edit_then_delete_user_reassigns_his_accounts()
        Using d As New DataFolder()
            ' The judgment row is already assigned to the user this test creates. Deleting that
            ' user must move the account to the existing admin user.
            d.Sql(MelvaNexStart.Main, "INSERT INTO Users (UserName, OnlineID) VALUES ('admin', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, WhoAssigned, OnlineID) VALUES ('C1', 'bob', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                MelvaNexStart.Click(f.cmdNewUser)
                f.txtUserName.Text = "bob"
                f.txtUserPassword.Text = "pw"
                f.chkStatsGen.Checked = True
                MelvaNexStart.Click(f.cmdSaveUser)
                ' A new user stores the typed password and StatsGen = 1 from the checked box.
                ' AdminGen defaults to 0 and LoggedIn to the text "No".
                Assert.Equal("pw|1|0|No", d.Sql(MelvaNexStart.Main, "SELECT UserPassword, StatsGen, AdminGen, LoggedIn FROM Users WHERE UserName = 'bob'"))
                f.lstUsers.SelectedIndex = f.lstUsers.FindString("bob")
                ' Selecting the user in the list loads it for editing. The next save then updates
                ' that row instead of adding another.
                MelvaNexStart.MouseClick(f.lstUsers, True)
                MelvaNexStart.Type(f.txtUserPassword, "pw2")
                MelvaNexStart.Click(f.cmdSaveUser)
                Assert.Equal("pw2|1", d.Sql(MelvaNexStart.Main, "SELECT UserPassword, StatsGen FROM Users WHERE UserName = 'bob'"))
                ' This label names the user who receives the deleted user's accounts.
                f.lblAssignDeleted.Text = "admin"
                f.lstUsers.SelectedIndex = f.lstUsers.FindString("bob")
                MelvaNexStart.MouseClick(f.lstUsers)
                ' The delete asks for confirmation. Setting Answer to Yes accepts it.
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdDeleteUser)
                Assert.Equal("", d.Sql(MelvaNexStart.Main, "SELECT * FROM Users WHERE UserName = 'bob'"))
                ' The one Judgment row now shows admin in WhoAssigned.
                Assert.Equal("admin", d.Sql(MelvaNexStart.Main, "SELECT WhoAssigned FROM Judgment"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Export_lists_a_creditors_accounts_and_writes_the_merge_data()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (idnumber, C_CreditorsIDName, C_PrimaryCity, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 'Towson', 1, 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, CreditorID, JD_Agreement_Name, CaseNumber, AccountSubStatus, OnlineID) VALUES ('A1', 'CR1', 'Doe, John', 'CV-1', 'Open', 'ONLINE1'), ('A2', 'CR1', 'Roe, Ann', 'CV-2', 'Open', 'ONLINE1'), ('A3', 'CR9', 'Other', 'CV-3', 'Open', 'ONLINE1'); " &
                  "INSERT INTO DebtorIndex (AccountNumber, IdNumber, OnlineID) VALUES ('A1', 'D1', 'ONLINE1'); " &
                  "INSERT INTO Debtors (IdNumber, D_First_Name, D_Last_Name, OnlineID) VALUES ('D1', 'John', 'Doe', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, CurrentPrincipal, CurrentBalance, LastDate2, LastPayment2, LastPayment3, LastPayment4, SavedPayments, OnlineID) " &
                  "VALUES ('A1', 1400, 1720.25, '2024-05-10 00:00:00', 50, 50, 25, 300, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Export")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmExport)
                ' Acme is the only active creditor, so it sits at index 0.
                f.cboActiveCreditor1.SelectedIndex = 0
                MelvaNexStart.Click(f.cmdPopList)
                ' A3 belongs to creditor CR9, so only Acme's two accounts are listed.
                Assert.Equal({"A1", "A2"}, f.lstAccountNumbers.Items.Cast(Of String))
                MelvaNexStart.Click(f.cmdCreateMailMerge)
                ' A2 has no DebtorIndex row, so its debtor name columns come out empty while the
                ' creditor columns are still filled.
                Assert.Equal("A1|CV-1|Acme|Towson|John|Doe" & vbLf & "A2|CV-2|Acme|Towson||", d.Sql(MelvaNexStart.W, "SELECT AccountNumber, CaseNumber, CreditorName, CreditorCity, Debtor1FirstName, Debtor1LastName FROM GetExport ORDER BY AccountNumber"))
                ' A2 has no Payment1 row: its figures stay blank, not A1's.
                Assert.Equal("A1|1400|1720.25|425|5/10/2024|50" & vbLf & "A2|||||",
                             d.Sql(MelvaNexStart.W, "SELECT AccountNumber, CurrentPrincipalOwed, TotalBalanceOwed, TotalPaymentsMade, LastPaymentDate, LastPaymentAmount FROM GetExport ORDER BY AccountNumber"))
                ' The merge reports completion through a message, which the test catches instead
                ' of a dialog.
                Assert.Contains(m.Messages, Function(x) x.Contains("Processing is now done"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Export_fills_the_four_debtor_slots_of_an_account_with_five_debtors()
        Using d As New DataFolder()
            ' D2 and D3 are indexed to A1 but have no Debtors row. D5 is the fifth debtor.
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (idnumber, C_CreditorsIDName, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 1, 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, CreditorID, CaseNumber, AccountSubStatus, OnlineID) VALUES ('A1', 'CR1', 'CV-1', 'Open', 'ONLINE1'); " &
                  "INSERT INTO DebtorIndex (AccountNumber, IdNumber, OnlineID) VALUES ('A1', 'D1', 'ONLINE1'), ('A1', 'D2', 'ONLINE1'), ('A1', 'D3', 'ONLINE1'), ('A1', 'D4', 'ONLINE1'), ('A1', 'D5', 'ONLINE1'); " &
                  "INSERT INTO Debtors (IdNumber, D_Last_Name, OnlineID) VALUES ('D1', 'Doe', 'ONLINE1'), ('D4', 'Roe', 'ONLINE1'), ('D5', 'Poe', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Export")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmExport)
                f.cboActiveCreditor1.SelectedIndex = 0
                MelvaNexStart.Click(f.cmdPopList)
                MelvaNexStart.Click(f.cmdCreateMailMerge)
                ' Debtor4LastName is "Roe", the fourth indexed debtor (D4). Slots follow the
                ' DebtorIndex rows even when a debtor has no name row, and D5 gets no slot.
                Assert.Equal("A1|Doe|Roe", d.Sql(MelvaNexStart.W, "SELECT AccountNumber, Debtor1LastName, Debtor4LastName FROM GetExport"))
            End Using
        End Using
    End Sub

    ''' <summary>The creditor, user, debt pool and collection type that Import picks.</summary>
    Private Const ImportChoices As String = "INSERT INTO Creditors (idnumber, C_CreditorsIDName, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 1, 'ONLINE1'); " &
        "INSERT INTO Users (UserName, OnlineID) VALUES ('admin', 'ONLINE1'); INSERT INTO DebtPools (DebtPool, OnlineID) VALUES ('Pool A', 'ONLINE1'); " &
        "INSERT INTO Status (StatusName, StatusType, OnlineID) VALUES ('Open', '4', 'ONLINE1')"

    ''' <summary>Maps the sheet's Acct, Balance and Opened columns, picks ImportChoices and the account settings, and imports.</summary>
    Private Shared Sub Import(f As MelvaNex.FrmImport)
        ' Field slot 01 takes the account number, 03 the amount and 04 the account date. The
        ' Judgment check in the next test shows this.
        f.cboField01.SelectedItem = "Acct"
        f.cboField03.SelectedItem = "Balance"
        f.cboField04.SelectedItem = "Opened"
        f.rdoCollections.Checked = True
        f.cboActiveCreditor.SelectedIndex = f.cboActiveCreditor.FindString("Acme")
        ' The user list shows names with a leading space. The imported WhoAssigned is stored as
        ' "admin" without it.
        f.cboWhoAssigned.SelectedItem = " admin"
        f.cboDebtPool.SelectedItem = "Pool A"
        f.cboCollectionType.SelectedItem = "Open"
        ' SOL is 3 and the settlement and both percentage fields are 50, 30 and 30. These are the
        ' account settings the import applies.
        f.txtSOL.Text = "3"
        f.txtSettlement.Text = "50"
        f.txtPrincipalPerC1.Text = "30"
        f.txtOJCFeesPerC1.Text = "30"
        MelvaNexStart.Click(f.cmdDoImport)
    End Sub

    <Fact>
    Public Sub Import_maps_the_sheet_columns_and_imports_the_accounts()
        Using d As New DataFolder()
            ' The sheet's columns are added to the XMLImport table, which already has an ID
            ' column. Two rows are then inserted as the sheet data.
            d.Sql("C:\DraraFen\XMLImport.mdb", "ALTER TABLE XMLImport ADD Acct TEXT; ALTER TABLE XMLImport ADD Balance TEXT; ALTER TABLE XMLImport ADD Opened TEXT; ALTER TABLE XMLImport ADD LastName TEXT; " &
                  "INSERT INTO XMLImport (Acct, Balance, Opened, LastName) VALUES ('X-1', '125.50', '3/4/2021', 'Doe'), ('X-2', '200', '2/9/2024', 'Byrd')")
            d.Sql(MelvaNexStart.Main, ImportChoices)
            Using m As New MelvaNexStart(d, "Import")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmImport)
                ' The import asks for confirmation. Answer is set to Yes before Start so every
                ' prompt is accepted.
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdStart)
                ' Start fills the field lists from the table's columns in sorted order, including
                ' ID. The filter drops the blank entry.
                Assert.Equal({"Acct", "Balance", "ID", "LastName", "Opened"}, f.cboField01.Items.Cast(Of String).Where(Function(x) x > ""))
                f.cboField20.SelectedItem = "LastName"
                Import(f)
                ' The count comes from the two rows in the sheet table.
                Assert.Contains(m.Messages, Function(x) x.Contains("There are 2 accounts to upload"))
                ' Interest and SOL start dates left unmapped default to each row's own account date.
                Assert.Equal("X-1|125.5|CR1|admin|Pool A|1|3/4/2021|3/4/2021" & vbLf & "X-2|200|CR1|admin|Pool A|1|2/9/2024|2/9/2024",
                             d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, Amount, CreditorID, WhoAssigned, DebtPool, Collection, InterestDate, SOLStartDate FROM Judgment ORDER BY AccountNumber"))
                ' Each row gets its own debtor, named from the column mapped to slot 20.
                Assert.Equal("Byrd" & vbLf & "Doe", d.Sql(MelvaNexStart.Main, "SELECT D_Last_Name FROM Debtors INNER JOIN DebtorIndex ON Debtors.IdNumber = DebtorIndex.IdNumber ORDER BY D_Last_Name"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Import_each_row_names_its_debtor_from_the_Last_First_column_and_files_its_own_cell_phone()
        Using d As New DataFolder()
            d.Sql("C:\DraraFen\XMLImport.mdb", "ALTER TABLE XMLImport ADD Acct TEXT; ALTER TABLE XMLImport ADD Balance TEXT; ALTER TABLE XMLImport ADD Opened TEXT; ALTER TABLE XMLImport ADD Who TEXT; ALTER TABLE XMLImport ADD Cell TEXT; " &
                  "INSERT INTO XMLImport (Acct, Balance, Opened, Who, Cell) VALUES ('X100', '10', '3/4/2021', 'Baker, Cara', '4105550101'), ('X101', '20', '3/4/2021', '', '4105550202'), ('X102', '30', '3/4/2021', 'Ford, Gia', '4105550303')")
            d.Sql(MelvaNexStart.Main, ImportChoices)
            Using m As New MelvaNexStart(d, "Import")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmImport)
                m.Answer = DialogResult.Yes
                ' Start and both mappings are repeated inside the lambda, so the second pass runs
                ' the same way as the first.
                Dim checkAndImport = Sub()
                                         MelvaNexStart.Click(f.cmdStart)
                                         f.cboField19.SelectedItem = "Who"
                                         f.cboField30.SelectedItem = "Cell"
                                         Import(f)
                                     End Sub
                checkAndImport()
                Assert.Contains(m.Messages, Function(x) x.Contains("You are missing a debtor 1 name in line 3"))
                ' One bad row stops the whole import: no account is written, not even the valid
                ' X100 and X102.
                Assert.Equal("0", d.Sql(MelvaNexStart.Main, "SELECT COUNT(*) FROM Judgment"))
                ' With the name filled in, all three rows should import on the second pass.
                d.Sql("C:\DraraFen\XMLImport.mdb", "UPDATE XMLImport SET Who = 'Diaz, Eli' WHERE Acct = 'X101'")
                checkAndImport()
                ' The "Last, First" column is split into D_Last_Name and D_First_Name. Each row's
                ' own cell number lands in D_Phone1 and D_Phone2 stays empty, so no number carries
                ' over from another row.
                Assert.Equal("X100|Baker|Cara|4105550101|" & vbLf & "X101|Diaz|Eli|4105550202|" & vbLf & "X102|Ford|Gia|4105550303|",
                             d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, D_Last_Name, D_First_Name, D_Phone1, D_Phone2 FROM Debtors INNER JOIN DebtorIndex ON Debtors.IdNumber = DebtorIndex.IdNumber ORDER BY AccountNumber"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Import_files_debtor_2_with_his_own_e_mail_and_a_non_date_interest_date_as_the_account_date()
        Using d As New DataFolder()
            d.Sql("C:\DraraFen\XMLImport.mdb", "ALTER TABLE XMLImport ADD Acct TEXT; ALTER TABLE XMLImport ADD Balance TEXT; ALTER TABLE XMLImport ADD Opened TEXT; ALTER TABLE XMLImport ADD Since TEXT; " &
                  "ALTER TABLE XMLImport ADD Who TEXT; ALTER TABLE XMLImport ADD Mail TEXT; ALTER TABLE XMLImport ADD Who2 TEXT; ALTER TABLE XMLImport ADD Mail2 TEXT; " &
                  "INSERT INTO XMLImport (Acct, Balance, Opened, Since, Who, Mail, Who2, Mail2) VALUES ('X1', '10', '3/4/2021', 'n/a', 'Baker, Cara', 'cara@example.com', 'Baker, Dan', 'dan@example.com')")
            d.Sql(MelvaNexStart.Main, ImportChoices)
            Using m As New MelvaNexStart(d, "Import")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmImport)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdStart)
                ' Slot 05 is the interest date, 31 the first debtor's e-mail, 38 the second
                ' debtor's name and 50 his e-mail.
                f.cboField05.SelectedItem = "Since"
                f.cboField19.SelectedItem = "Who"
                f.cboField31.SelectedItem = "Mail"
                f.cboField38.SelectedItem = "Who2"
                f.cboField50.SelectedItem = "Mail2"
                Import(f)
                ' The "n/a" interest date is replaced by the account date from Opened.
                Assert.Equal("X1|3/4/2021", d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, InterestDate FROM Judgment"))
                ' Each debtor keeps his own address: the first gets Mail and the second gets
                ' Mail2.
                Assert.Equal("Cara|cara@example.com" & vbLf & "Dan|dan@example.com", d.Sql(MelvaNexStart.Main, "SELECT D_First_Name, D_EMAIL FROM Debtors ORDER BY D_First_Name"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Import_XML_to_Access_files_each_sheet_column_in_its_own_field()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Import")
            ' ProductTest.xml as the Excel-to-XML button writes it: a Product row per sheet line.
            Dim ds As New DataSet
            Dim t = ds.Tables.Add("Product")
            t.Columns.Add("Acct") : t.Columns.Add("Last") : t.Columns.Add("First")
            t.Rows.Add("X-1", "Doe", "John")
            ' The forward-slash paths these tests expect show a Unix-style file system, where a
            ' backslash path is not rooted. So Path.Combine keeps d.Dir in front and the file
            ' lands inside the data folder.
            ds.WriteXml(Path.Combine(d.Dir, "C:\DraraFen\ProductTest.xml"))
            ' The handler is private, so it is called through reflection with a null sender.
            GetType(MelvaNex.FrmImport).GetMethod("CmdXML2Access_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m.Screen, {Nothing, EventArgs.Empty})
            ' The sheet columns Acct, Last and First arrive in XMLTable as AccountNumber, LastName
            ' and FirstName, one field each.
            Assert.Equal("X-1|Doe|John", d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, LastName, FirstName FROM XMLTable"))
        End Using
    End Sub

    <Fact>
    Public Sub PaidSearches_defines_a_locate_populates_the_locate_file_and_finalizes()
        Using d As New DataFolder()
            ' One collection debtor with a balance of 500 and a social security number is set up
            ' to pass the locate's criteria.
            d.Sql(MelvaNexStart.Main, "INSERT INTO Debtors (IdNumber, D_First_Name, D_Last_Name, D_SSN, OnlineID) VALUES ('D1', 'John', 'Doe', '111-22-3333', 'ONLINE1'); " &
                  "INSERT INTO DebtorIndex (AccountNumber, IdNumber, OnlineID) VALUES ('A1', 'D1', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, Collection, OnlineID) VALUES ('A1', 1, 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, CurrentBalance, OnlineID) VALUES ('A1', 500, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "PaidSearches")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPaidSearches)
                MelvaNexStart.Click(f.cmdNewLocate)
                f.txtLocateName.Text = "Bank Run"
                f.rdoTypeBank.Checked = True
                f.chkDoCollection.Checked = True
                ' The limits ask for at most 5 accounts, at least 1, and a balance due of at least
                ' 100. The single account's 500 passes.
                f.txtNumberOnList.Text = "5"
                f.txtMinNumber.Text = "1"
                f.txtBalanceDue.Text = "100"
                ' Field names are moved into the locate in the order picked. The first becomes
                ' MyFieldName01 and the second MyFieldName02.
                For Each strField In {"Last_Name", "SSN"}
                    f.lstAvailableName.SelectedItem = strField
                    MelvaNexStart.MouseClick(f.lstAvailableName, True)
                Next
                MelvaNexStart.Click(f.cmdSaveLocate)
                ' The bank option stores TypeBank = 1 and TypePOE = 0.
                Assert.Equal("Bank Run|0|1|Last_Name|SSN", d.Sql(MelvaNexStart.Main, "SELECT LocateName, TypePOE, TypeBank, MyFieldName01, MyFieldName02 FROM POELocates"))
                MelvaNexStart.Click(f.cmdPopulateLocate)
                Assert.Equal("Doe|111-22-3333", d.Sql("C:\DraraFen\ExportLocate.mdb", "SELECT Last_Name, SSN FROM ExportLocate"))
                Assert.Equal("Last_Name|char(100)" & vbLf & "SSN|char(11)", d.Sql("C:\DraraFen\ExportLocate.mdb", "SELECT name, type FROM pragma_table_info('ExportLocate')").Replace(" ", ""))
                MelvaNexStart.Click(f.cmdFinalizeLocate)
                ' Finalizing writes a SearchDates row for debtor D1. The comparison returns 1
                ' because that row's LocateRI equals the locate's RecordID.
                Assert.Equal("D1|1", d.Sql(MelvaNexStart.Main, "SELECT IDNumber, LocateRI = POELocates.RecordID FROM SearchDates, POELocates"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Statistics_show_current_values_by_kind_of_account()
        Using d As New DataFolder()
            ' There are three accounts: an open judgment, an open collection and a satisfied
            ' judgment. Each has its own Payment1 balance or payments.
            d.Sql(MelvaNexStart.Main, "INSERT INTO Judgment (AccountNumber, CaseNumber, Judgment, Collection, Satisfied, AccountSubStatus, OnlineID) VALUES " &
                  "('J1', 'CV-1', 1, 0, 0, 'Open-J', 'ONLINE1'), ('C1', '', 0, 1, 0, 'Open-C', 'ONLINE1'), ('S1', 'CV-3', 1, 0, 1, 'Satisfied-J', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, CurrentBalance, TotalPayments, OnlineID) VALUES ('J1', 1000, 0, 'ONLINE1'), ('C1', 250.5, 0, 'ONLINE1'), ('S1', 0, 300, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "StatsMenu")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmStatsMenu)
                ' Current judgments show J1's 1000 and collections show C1's 250.5. Satisfied
                ' shows S1's TotalPayments of 300. The judgment count is 1 because satisfied S1 is
                ' not counted. FormatCurrency uses the same culture as the labels.
                Assert.Equal({FormatCurrency(1000), FormatCurrency(250.5), FormatCurrency(300), "1"},
                             {f.lblCurJudgments.Text, f.lblCurCollections.Text, f.lblCurSatisfied.Text, f.lblTotalJudgments.Text})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Letters_from_preferences_saves_the_chosen_templates()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO PreferencesCollections (OnlineID) VALUES ('ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                MelvaNexStart.Click(DirectCast(m.Screen, MelvaNex.FrmPreferences).cmdGoLetters)
                ' The Letters screen opens separately. WaitFor returns it once a visible one
                ' exists, and Pump runs before its controls are touched.
                Dim f = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmLetters).FirstOrDefault(Function(x) x.Visible))
                MelvaNexStart.Pump(500)
                ' Index 2 of the C1 list saves as the SrptDemandC1.rpt path under Scheduled
                ' Letters.
                f.cboC1.SelectedIndex = 2
                MelvaNexStart.Click(f.cmdSave)
                Assert.Equal("C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt", d.Sql(MelvaNexStart.Main, "SELECT Path1_C FROM PreferencesCollections"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MarylandData_search_a_judgment_and_create_an_account()
        Using d As New DataFolder()
            ' The data goes into the online database. Two of the three judgment creditor names
            ' begin with AC.
            d.Sql("online/appdata.db", "INSERT INTO MarylandDataGarrinix (JCName, JDName, CaseNumber, AwardAmount, AwardDate) VALUES " &
                  "('ACME BANK', 'DOE JOHN', '0101-SP-1', 900, '2019-05-06 00:00:00'), ('ACORN LLC', 'ROE ANN', '0101-SP-2', 50, '2019-05-07 00:00:00'), ('ZETA', 'X', '0101-SP-3', 1, '2019-05-08 00:00:00')")
            Using m As New MelvaNexStart(d, "MDMenu", "J212086A28A20115A22A34X61QD70Q8NSK")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmMDMenu)
                f.txtSearch.Text = "AC"
                MelvaNexStart.Click(f.cmdSearch)
                ' The search for "AC" finds two records and reports the count in Label1.
                Assert.Equal("Number of Records: 2", f.Label1.Text)
                f.lstMain.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstMain, True)
                ' Selecting the first result loads its case number into the edit fields.
                Assert.Equal("0101-SP-1", f.txtCaseNumber.Text)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdCreate)
                ' An account created from this data is marked as a solicitation.
                Assert.Equal("1", d.Sql(MelvaNexStart.Main, "SELECT Solicitation FROM Judgment"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Permission_flags_from_DraraFen_keep_a_user_without_rights_from_adding_users()
        ' The named argument runs SQL on the permission table as the screen is started, taking
        ' away the right to add users.
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences", strWSetUp:="UPDATE ToFromAppsPermissions2 SET pw_shoPrefUsers1s = '0'")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
            MelvaNexStart.Click(f.cmdNewUser)
            ' Exactly one message is raised: the refusal. The name field stays disabled, so no new
            ' user can be typed.
            Assert.Equal(1, m.Messages.Count)
            Assert.Contains("You do not have permission to add new users!", m.Messages(0))
            Assert.False(f.txtUserName.Enabled)
            f.Close()
            ' Closing leaves the refused flag at 0 and the other preferences flag at 1. The screen
            ' does not rewrite them.
            Assert.Equal("0|1", d.Sql(MelvaNexStart.W, "SELECT pw_shoPrefUsers1s, pw_shoPrefGen1s FROM ToFromAppsPermissions2"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_status_lists_take_new_entries_and_lose_deleted_ones()
        Using d As New DataFolder()
            ' Old is a type 1 status and Medical a type 4. Each status list number matches a
            ' StatusType.
            d.Sql(MelvaNexStart.Main, "INSERT INTO Status (StatusName, StatusType, OnlineID) VALUES ('Old', '1', 'ONLINE1'), ('Medical', '4', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                MelvaNexStart.Click(f.cmdStatusNew3)
                MelvaNexStart.Type(f.txtStatusName3, "On Hold")
                MelvaNexStart.Click(f.cmdStatusSave3)
                ' A status saved from list 3 appears there and is stored with StatusType 3.
                Assert.Equal({"On Hold"}, f.lstStatus3.Items.Cast(Of String))
                f.lstStatus1.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstStatus1)
                ' Answer stays Yes for both deletes. The second delete is confirmed the same way.
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdStatusDelete1)
                f.lstStatus4.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstStatus4)
                MelvaNexStart.Click(f.cmdStatusDelete4)
                ' Both seeded statuses are gone. Only the new one, type 3, is left.
                Assert.Equal("On Hold|3", d.Sql(MelvaNexStart.Main, "SELECT StatusName, StatusType FROM Status"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_letter_headers_debt_pools_and_motion_types_are_saved()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
            MelvaNexStart.Click(f.cmdNewHeader)
            MelvaNexStart.Type(f.txtHeaderName, "Branch")
            MelvaNexStart.Type(f.txtCoNameLH, "Acme Branch")
            MelvaNexStart.Click(f.cmdSaveHeader)
            ' Saving the header stores its name and company name.
            Assert.Equal("Branch|Acme Branch", d.Sql(MelvaNexStart.Main, "SELECT HeaderName, CoNameLH FROM LetterHeaders"))
            MelvaNexStart.Click(f.cmdNewPool)
            MelvaNexStart.Type(f.txtDebtPool, "Pool B")
            ' The pool is tied to the header by typing its name into the header combo.
            MelvaNexStart.Type(f.cboHeaderName, "Branch")
            MelvaNexStart.Click(f.cmdSavePool)
            Assert.Equal("Pool B|Branch", d.Sql(MelvaNexStart.Main, "SELECT DebtPool, HeaderName FROM DebtPools"))
            MelvaNexStart.Click(f.cmdNewMotionTypes)
            MelvaNexStart.Type(f.txtMotionName, "Motion to Compel")
            MelvaNexStart.Type(f.txtMotionDateName1, "Filed")
            MelvaNexStart.Click(f.cmdSaveMotionTypes)
            ' MotionShortName is not typed. It is filled with the full motion name.
            Assert.Equal("Motion to Compel|Motion to Compel|Filed", d.Sql(MelvaNexStart.Main, "SELECT MotionName, MotionShortName, MotionDateName1 FROM MotionTypes"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_a_motion_type_named_with_a_hash_is_deleted()
        Using d As New DataFolder()
            ' The motion type's name contains a hash.
            d.Sql(MelvaNexStart.Main, "INSERT INTO MotionTypes (MotionName, RecordID, OnlineID) VALUES ('Motion #2', 'M1', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                f.lstMotionTypes.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstMotionTypes)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdDeleteMotionTypes)
                Assert.Equal("0", d.Sql(MelvaNexStart.Main, "SELECT COUNT(*) FROM MotionTypes"))
                ' Both the table row and the list entry are removed.
                Assert.Empty(f.lstMotionTypes.Items)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_document_folders_are_kept_per_company()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
            ' Pick is the path the next browse hands back to the screen.
            m.Pick = Path.Combine(d.Dir, "Attached")
            MelvaNexStart.Click(f.cmdAttDocsPath)
            m.Pick = Path.Combine(d.Dir, "Merge")
            MelvaNexStart.Click(f.cmdMergeDocsPath)
            Assert.Equal(m.Pick, f.lblMergeDocsPath.Text)
            ' Both folders are kept in one DocPaths row for ONLINE1, written as the picked paths.
            Assert.Equal(d.Dir & "/Attached|" & d.Dir & "/Merge|ONLINE1", d.Sql(MelvaNexStart.Main, "SELECT AttDocsPath, MergeDocsPath, OnlineID FROM DocPaths"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_force_log_out_frees_the_records_a_user_holds()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Users (UserName, LoggedIn, OnlineID) VALUES ('bob', 'Yes', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, WhoOpened, OnlineID) VALUES ('A1', 'bob', 'ONLINE1'), ('A2', 'ann', 'ONLINE1'); " &
                  "INSERT INTO Debtors (IdNumber, WhoOpened, OnlineID) VALUES ('D1', 'bob', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                f.lstUsers.SelectedIndex = f.lstUsers.FindString("bob")
                MelvaNexStart.MouseClick(f.lstUsers)
                MelvaNexStart.Click(f.cmdLogOut)
                ' Forcing the log out sets LoggedIn back to "No".
                Assert.Equal("No", d.Sql(MelvaNexStart.Main, "SELECT LoggedIn FROM Users"))
                ' Only the forced user's records are freed: A1's WhoOpened is emptied while A2
                ' keeps its user.
                Assert.Equal("A1|" & vbLf & "A2|ann", d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, WhoOpened FROM Judgment ORDER BY 1"))
                Assert.Equal("", d.Sql(MelvaNexStart.Main, "SELECT WhoOpened FROM Debtors"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_client_watch_login_takes_only_letters_and_digits()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (IdNumber, C_CreditorsIDName, OnlineID) VALUES ('CR1', 'Acme', 'ONLINE1'); " &
                  "INSERT INTO PreferencesOther (OnlineID) VALUES ('ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                d.Sql(MelvaNexStart.Rps, "UPDATE RPSUsers SET CompanyID = 'ONLINE1'") ' as DraraFen's own company row has it
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                ' This button lists creditors without a client login. Acme is the only one, at
                ' index 0.
                MelvaNexStart.Click(f.cmdCreditorsWithOut)
                f.lstAccess.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstAccess)
                Assert.Equal("Acme", f.lblClientName.Text)
                MelvaNexStart.Type(f.txtCompanyUser, "OHARA")
                MelvaNexStart.Type(f.txtClientUser, "acme1")
                MelvaNexStart.Type(f.txtClientPass, "pw-9")
                MelvaNexStart.Click(f.cmdSave1)
                ' The password "pw-9" contains a hyphen and is refused with a single message.
                ' Nothing is written, so both login fields stay empty.
                Assert.Contains("You can only use A - Z and 0 - 9", m.Messages.Single())
                Assert.Equal("|", d.Sql(MelvaNexStart.Main, "SELECT UserName, CPassword FROM Creditors"))
                MelvaNexStart.Type(f.txtClientPass, "pw9")
                MelvaNexStart.Click(f.cmdSave1)
                ' A password of letters and digits only is saved together with the client user
                ' name.
                Assert.Equal("acme1|pw9", d.Sql(MelvaNexStart.Main, "SELECT UserName, CPassword FROM Creditors"))
                Assert.Equal("OHARA", d.Sql(MelvaNexStart.Main, "SELECT CompanyUser FROM PreferencesOther"))
                ' The company user is written both to PreferencesOther and to RPSUsers.
                Assert.Equal("OHARA", d.Sql(MelvaNexStart.Rps, "SELECT CompanyUser FROM RPSUsers"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_client_watch_edits_refused_on_leaving_stay_open()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (IdNumber, C_CreditorsIDName, OnlineID) VALUES ('CR1', 'Acme', 'ONLINE1'), ('CR2', 'Beta', 'ONLINE1'); " &
                  "INSERT INTO PreferencesOther (OnlineID) VALUES ('ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                d.Sql(MelvaNexStart.Rps, "UPDATE RPSUsers SET CompanyID = 'ONLINE1'")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                MelvaNexStart.Click(f.cmdCreditorsWithOut)
                f.lstAccess.SelectedIndex = f.lstAccess.FindString("Acme")
                MelvaNexStart.MouseClick(f.lstAccess)
                MelvaNexStart.Type(f.txtCompanyUser, "OHARA")
                MelvaNexStart.Type(f.txtClientUser, "acme1")
                MelvaNexStart.Type(f.txtClientPass, "pw-9")
                ' Leaving the edited creditor asks whether to save. Yes sends the bad password
                ' through the same check.
                m.Answer = DialogResult.Yes
                f.lstAccess.SelectedIndex = f.lstAccess.FindString("Beta")
                MelvaNexStart.MouseClick(f.lstAccess)
                ' The refusal keeps the screen on Acme with the typed user still there, instead of
                ' moving on to the selected creditor.
                Assert.Contains("You can only use A - Z and 0 - 9", m.Messages.Last())
                Assert.Equal("Acme|acme1", f.lblClientName.Text & "|" & f.txtClientUser.Text)
                MelvaNexStart.Type(f.txtClientPass, "pw9")
                MelvaNexStart.Click(f.cmdSave1)
                ' The corrected password is saved on CR1, the creditor that was being edited.
                Assert.Equal("acme1|pw9", d.Sql(MelvaNexStart.Main, "SELECT UserName, CPassword FROM Creditors WHERE IdNumber = 'CR1'"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_remote_user_is_linked_to_this_company_and_removed()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            ' The company's own RPSUsers row gets this company's ID and database settings. A
            ' second row is added for the remote company to be linked.
            d.Sql(MelvaNexStart.Rps, "UPDATE RPSUsers SET CompanyID = 'ONLINE1', RPdb1 = '1', ConnectString1 = 'MainDB'; " &
                  "INSERT INTO RPSUsers (CompanyID, CompanyContact, OnlineID) VALUES ('REMOTE9', 'Bob Remote', 'REMOTE9')")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
            f.txtCompanyName.Text = "Main Office"
            MelvaNexStart.Type(f.txtNewID, "REMOTE9")
            ' Entering the remote ID links that company's row to this one.
            MelvaNexStart.Click(f.cmdEnter)
            ' The link copies this company's ID, the name typed on screen (not yet saved), and its
            ' ConnectString1 and RPdb1 into the remote row's second slot.
            Assert.Equal("ONLINE1|Main Office|MainDB|1", d.Sql(MelvaNexStart.Rps, "SELECT OnlineID2, OnlineName2, ConnectString2, RPdb2 FROM RPSUsers WHERE CompanyID = 'REMOTE9'"))
            ' The linked company appears in the remote list, shown starting with its contact name.
            Assert.StartsWith("Bob Remote", CStr(f.lstRemote.Items.Cast(Of String).Single()))
            f.lstRemote.SelectedIndex = 0
            MelvaNexStart.MouseClick(f.lstRemote)
            m.Answer = DialogResult.Yes
            MelvaNexStart.Click(f.cmdRemove)
            ' Removing the link clears OnlineID2 and ConnectString2 on the remote row and empties
            ' the list.
            Assert.Equal("|", d.Sql(MelvaNexStart.Rps, "SELECT OnlineID2, ConnectString2 FROM RPSUsers WHERE CompanyID = 'REMOTE9'"))
            Assert.Empty(f.lstRemote.Items)
        End Using
    End Sub

    <Fact>
    Public Sub PaidSearches_a_spare_field_renamed_goes_into_the_locate()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "PaidSearches")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPaidSearches)
            MelvaNexStart.Click(f.cmdNewLocate)
            MelvaNexStart.Type(f.txtLocateName, "Bank Run")
            f.lstAvailableName.SelectedItem = "Unused_BlankField_1"
            MelvaNexStart.MouseClick(f.lstAvailableName)
            ' A name with a space is refused. Only upper and lower case letters are allowed.
            MelvaNexStart.Type(f.txtRename, "Batch No")
            MelvaNexStart.Click(f.cmdRename)
            Assert.Contains("You can only use upper and lower case letters", m.Messages.Last())
            MelvaNexStart.Type(f.txtRename, "Batch_No")
            MelvaNexStart.Click(f.cmdRename)
            f.lstAvailableName.SelectedItem = "Batch_No"
            MelvaNexStart.MouseClick(f.lstAvailableName, True)
            MelvaNexStart.Click(f.cmdSaveLocate)
            ' Unused_BlankField_1 is stored as AvailableName13 under its new name. Picking it into
            ' the locate records MyOrder01 = 13, the spare field's slot number.
            Assert.Equal("Batch_No|Batch_No|13", d.Sql(MelvaNexStart.Main, "SELECT AvailableName13, MyFieldName01, MyOrder01 FROM POELocates"))
        End Using
    End Sub

    <Fact>
    Public Sub PaidSearches_waterfall_prerequisite_is_added_and_removed()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO POELocates (RecordID, LocateName, TypeBank, OnlineID) VALUES ('L1', 'Bank Run', 1, 'ONLINE1'), ('L2', 'POE Run', 0, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "PaidSearches")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPaidSearches)
                f.lstPOELocateList.SelectedIndex = f.lstPOELocateList.FindString("Bank Run")
                MelvaNexStart.MouseClick(f.lstPOELocateList, True)
                MelvaNexStart.Click(f.cmdSeeWaterfall)
                ' Choosing the other locate in the pulldown writes the Waterfall row at once, with
                ' no save: L1 needs L2, and NeedDelete is empty.
                f.cboPOELocatePullDown.SelectedIndex = f.cboPOELocatePullDown.FindString("POE Run")
                Assert.Equal("L1|L2|", d.Sql(MelvaNexStart.Main, "SELECT POELocatesRI, WaterfallPOELocatesRI, NeedDelete FROM Waterfall"))
                f.lstWaterfallNames.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstWaterfallNames)
                MelvaNexStart.Click(f.cmdRemoveWaterfall)
                ' Removing the prerequisite flags the row with NeedDelete = 1 instead of deleting
                ' it, and clears the list.
                Assert.Equal("1", d.Sql(MelvaNexStart.Main, "SELECT NeedDelete FROM Waterfall"))
                Assert.Empty(f.lstWaterfallNames.Items)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PaidSearches_deleting_a_locate_flags_it_and_its_waterfall()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO POELocates (RecordID, LocateName, OnlineID) VALUES ('L1', 'Bank Run', 'ONLINE1'), ('L2', 'POE Run', 'ONLINE1'); " &
                  "INSERT INTO Waterfall (RecordID, POELocatesRI, WaterfallPOELocatesRI, OnlineID) VALUES ('W1', 'L2', 'L1', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "PaidSearches")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPaidSearches)
                f.lstPOELocateList.SelectedIndex = f.lstPOELocateList.FindString("POE Run")
                MelvaNexStart.MouseClick(f.lstPOELocateList)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdDeleteLocate)
                ' The deleted locate L2 is flagged, not removed, and L1 is untouched. The
                ' Waterfall row that starts from L2 is flagged too.
                Assert.Equal("L1|" & vbLf & "L2|1", d.Sql(MelvaNexStart.Main, "SELECT RecordID, NeedDelete FROM POELocates ORDER BY 1"))
                Assert.Equal("1", d.Sql(MelvaNexStart.Main, "SELECT NeedDelete FROM Waterfall"))
                ' The flagged locate leaves the list, so only one remains.
                Assert.Equal(1, f.lstPOELocateList.Items.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MarylandData_a_record_is_edited_saved_and_deleted()
        Using d As New DataFolder()
            d.Sql("online/appdata.db", "INSERT INTO MarylandDataGarrinix (JCName, JDName, CaseNumber, AwardDate) VALUES ('ACME BANK', 'DOE JOHN', 'SP-1', '2019-05-06 00:00:00'), ('ACORN LLC', 'ROE ANN', 'SP-2', '2019-05-07 00:00:00')")
            Using m As New MelvaNexStart(d, "MDMenu", "J212086A28A20115A22A34X61QD70Q8NSK")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmMDMenu)
                MelvaNexStart.Type(f.txtSearch, "AC")
                MelvaNexStart.Click(f.cmdSearch)
                f.lstMain.SelectedIndex = f.lstMain.FindString("ACME")
                MelvaNexStart.MouseClick(f.lstMain, True)
                MelvaNexStart.Type(f.txtJDAddress, "1 Elm St")
                MelvaNexStart.Click(f.cmdSave)
                ' The edited address is saved to the selected record in the online database.
                Assert.Equal("1 Elm St", d.Sql("online/appdata.db", "SELECT JDAddress FROM MarylandDataGarrinix WHERE CaseNumber = 'SP-1'"))
                f.lstMain.SelectedIndex = f.lstMain.FindString("ACORN")
                MelvaNexStart.MouseClick(f.lstMain)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdDelete)
                ' Unlike the locate and letter deletes, this one removes the record outright.
                Assert.Equal("SP-1", d.Sql("online/appdata.db", "SELECT CaseNumber FROM MarylandDataGarrinix"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MarylandData_solicitation_batch_is_sorted_processed_and_counted()
        Using d As New DataFolder()
            ' Four records are multi-judgment and not yet sent. A fifth, older one has a contract
            ' out in batch B6.
            d.Sql("online/appdata.db", "INSERT INTO MarylandDataClient (JCName, JDName, CaseNumber, AwardDate, AwardAmount, MultiJudgment, ContractSent, BatchNumber) VALUES " &
                  "('ALPHA', 'A', 'SP-1', '2019-05-06 00:00:00', 900, 'True', NULL, NULL), ('BETA', 'B', 'SP-2', '2019-05-06 00:00:00', 50, 'True', NULL, NULL), " &
                  "('GAMMA', 'C', 'SP-3', '2019-05-06 00:00:00', 70, 'True', NULL, NULL), ('DELTA', 'D', 'SP-4', '2019-05-06 00:00:00', 80, 'True', NULL, NULL), " &
                  "('OLD', 'E', 'SP-0', '2018-01-01 00:00:00', 10, 'False', 'True', 'B6')")
            Using m As New MelvaNexStart(d, "MDMenu", "J212086A28A20115A22A34X61QD70Q8NSK")
                Dim open = Function()
                               ' Each run starts from whatever visible menu exists. Clicking
                               ' Solicitation opens the records screen, which is then found and
                               ' searched.
                               MelvaNexStart.Click(MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmMDMenu).FirstOrDefault(Function(x) x.Visible)).cmdSolicitation)
                               Dim r = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmMDRecords).FirstOrDefault(Function(x) x.Visible))
                               MelvaNexStart.Pump(300)
                               MelvaNexStart.Type(r.txtSearch, "10")
                               MelvaNexStart.Click(r.cmdSearch)
                               Return r
                           End Function
                Dim f = open()
                ' Only the four unsent multi-judgment records are listed. The older record with a
                ' contract out is left out.
                Assert.Equal(4, f.lstMain.Items.Count)
                MelvaNexStart.Click(f.cmdStats)
                MelvaNexStart.Type(f.txtBatchSearch, "B6")
                MelvaNexStart.Type(f.TextBox2, "4")
                MelvaNexStart.Click(f.cmdFind)
                ' Batch B6 has one contract out against the 4 typed into TextBox2. 1 / 4 = 0.25,
                ' shown as a percent with two decimals.
                Assert.Equal("The Number Of Contracts Out For This Batch Number Is:  1  -  The Percent is:  " & FormatPercent(0.25, 2), f.lblOut.Text)
                MelvaNexStart.Click(f.cmdHide)
                ' Each pair selects a record, then presses Skip, Delete or Corporate on it.
                For Each pick In {("BETA", f.cmdSkip), ("GAMMA", f.cmdDelete), ("DELTA", f.cmdCorporate)}
                    f.lstMain.SelectedIndex = f.lstMain.FindString(pick.Item1)
                    MelvaNexStart.MouseClick(f.lstMain)
                    MelvaNexStart.Click(pick.Item2)
                Next
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdGarrinix) ' the checking run marks nothing done
                ' Only SP-1, the record not skipped, deleted or marked corporate, is copied into
                ' MarylandData.
                Assert.Equal("SP-1", d.Sql(MelvaNexStart.W, "SELECT CaseNumber FROM MarylandData"))
                ' SP-3 is gone. SP-2 is marked skipped and SP-4 corporate, with the other flag set
                ' to False. SP-1 and the older record keep their blank flags.
                Assert.Equal("SP-0|||" & vbLf & "SP-1|||" & vbLf & "SP-2||True|False" & vbLf & "SP-4||False|True",
                             d.Sql("online/appdata.db", "SELECT CaseNumber, RecordDone, SkipRecord, CorporationRecord FROM MarylandDataClient ORDER BY 1"))
                MelvaNexStart.Click(f.cmdExit)
                ' After Exit the records screen is opened again through the menu for the
                ' processing run.
                f = open()
                MelvaNexStart.Type(f.txtBatchNumber, "B7")
                MelvaNexStart.Click(f.cmdProcess)
                ' Processing marks SP-1 done and gives it the typed batch number.
                Assert.Equal("True|B7", d.Sql("online/appdata.db", "SELECT RecordDone, BatchNumber FROM MarylandDataClient WHERE CaseNumber = 'SP-1'"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MarylandData_a_record_without_an_award_date_loads()
        Using d As New DataFolder()
            ' Neither record has an award date.
            d.Sql("online/appdata.db", "INSERT INTO MarylandDataGarrinix (JCName, JDName, CaseNumber) VALUES ('ACME BANK', 'DOE JOHN', 'SP-1'); " &
                  "INSERT INTO MarylandDataClient (JCName, JDName, CaseNumber, MultiJudgment) VALUES ('ALPHA', 'A', 'SP-2', 'True')")
            Using m As New MelvaNexStart(d, "MDMenu", "J212086A28A20115A22A34X61QD70Q8NSK")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmMDMenu)
                MelvaNexStart.Type(f.txtSearch, "AC")
                MelvaNexStart.Click(f.cmdSearch)
                f.lstMain.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstMain, True)
                ' A record without an award date loads with the date box left empty.
                Assert.Equal("SP-1|", f.txtCaseNumber.Text & "|" & f.txtAwardDate.Text)
                MelvaNexStart.Click(f.cmdSolicitation)
                Dim r = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmMDRecords).FirstOrDefault(Function(x) x.Visible))
                MelvaNexStart.Pump(300)
                MelvaNexStart.Type(r.txtSearch, "10")
                MelvaNexStart.Click(r.cmdSearch)
                r.lstMain.SelectedIndex = 0
                MelvaNexStart.MouseClick(r.lstMain, True)
                ' The same holds for a record on the solicitation screen.
                Assert.Equal("SP-2|", r.txtCaseNumber.Text & "|" & r.txtAwardDate.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Statistics_annual_recovery_puts_payments_in_their_year_less_all_fees()
        Using d As New DataFolder()
            ' Payment dates are written as today's date with a midnight time, in the database's
            ' text form.
            Dim today As String = Date.Today.ToString("yyyy-MM-dd") & " 00:00:00"
            d.Sql(MelvaNexStart.Main, "INSERT INTO Payment2 (AccountNumber, PaymentDate, Payment, Recovery_Fees, AccountType, OnlineID) VALUES " &
                  "('J1', '" & today & "', 1000, 250, 'J', 'ONLINE1'), ('C1', '" & today & "', 200, 50, 'C', 'ONLINE1'), ('J2', '" & (Date.Today.Year - 1) & "-06-01 00:00:00', 99, 0, 'J', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "StatsMenu")
                MelvaNexStart.Click(DirectCast(m.Screen, MelvaNex.FrmStatsMenu).cmdGrossIncome)
                Dim f = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmStats).FirstOrDefault(Function(x) x.Visible AndAlso x.lblYear1.Text > ""))
                MelvaNexStart.Pump(300)
                ' Gross judgment income is 1000. The net is 700 = 1000 − 250 − 50, because every
                ' fee of the year is taken off, including the collection account's 50. The prior
                ' year shows J2's 99.
                Assert.Equal({CStr(Date.Today.Year), FormatCurrency(1000), FormatCurrency(700), FormatCurrency(99)},
                             {f.lblYear1.Text, f.lblJudgment1.Text, f.lblJudgmentN1.Text, f.lblJudgment2.Text})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Statistics_expense_dated_without_an_amount_adds_nothing_to_its_year()
        Using d As New DataFolder()
            ' Expense dates are written as date only, without a time.
            Dim today As String = Date.Today.ToString("yyyy-MM-dd")
            d.Sql(MelvaNexStart.Main, "INSERT INTO Payment1 (AccountNumber, OnlineID) VALUES ('E1', 'ONLINE1'); " &
                  "INSERT INTO Expenses (AccountNumber, ExpenseDate1, ExpenseAmount1, OnlineID) VALUES ('E1', '" & today & "', 100, 'ONLINE1'), ('E1', '" & today & "', NULL, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "StatsMenu")
                MelvaNexStart.Click(DirectCast(m.Screen, MelvaNex.FrmStatsMenu).cmdGrossIncome)
                Dim f = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmStats).FirstOrDefault(Function(x) x.Visible AndAlso x.lblYear1.Text > ""))
                MelvaNexStart.Pump(300)
                ' The expense with no amount adds nothing, so the year's total is the first
                ' expense's 100.
                Assert.Equal(FormatCurrency(100), f.lblExpenses1.Text)
            End Using
        End Using
    End Sub

    ''' <summary>Preferences, then its Letters button, as the user reaches the Letters screen.</summary>
    Private Shared Function OpenLetters(m As MelvaNexStart) As MelvaNex.FrmLetters
        MelvaNexStart.Click(DirectCast(m.Screen, MelvaNex.FrmPreferences).cmdGoLetters)
        Dim f = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmLetters).FirstOrDefault(Function(x) x.Visible))
        MelvaNexStart.Pump(500)
        Return f
    End Function

    <Fact>
    Public Sub Letters_scheduled_mail_merge_document_is_kept_by_name_and_path()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO PreferencesCollections (OnlineID) VALUES ('ONLINE1'); INSERT INTO DefinedLabels (OnlineID) VALUES ('ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = OpenLetters(m)
                ' The picked document must exist as a file, so an empty one is written.
                m.Pick = Path.Combine(d.Dir, "late.docx")
                File.WriteAllText(m.Pick, "")
                MelvaNexStart.Type(f.txtCMailMerge01, "Late notice")
                MelvaNexStart.Click(f.cmdCBrowse01)
                ' Browsing reports the query the document is merged from, named by its slot
                ' number.
                Assert.Contains(m.Messages, Function(x) x.Contains("'Get Collection Mail Merge 01' query"))
                Assert.Contains("Unable to open mail merge document located at: " & m.Pick, m.Messages.Last()) ' nothing here opens .docx
                MelvaNexStart.Click(f.cmdSave)
                ' The path and the label are still saved even though the document could not be
                ' opened.
                Assert.Equal(m.Pick, d.Sql(MelvaNexStart.Main, "SELECT MailMergePath01 FROM PreferencesCollections"))
                Assert.Equal("Late notice", d.Sql(MelvaNexStart.Main, "SELECT CMailMerge01 FROM DefinedLabels"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Letters_non_scheduled_letters_are_added_saved_and_removed()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Dim f = OpenLetters(m)
            ' Release of Wages is picked from the list of report letters and added as a
            ' non-scheduled letter.
            f.lstMrpt.SelectedIndex = f.lstMrpt.FindString("Release of Wages")
            MelvaNexStart.MouseClick(f.lstMrpt)
            MelvaNexStart.Click(f.cmdAdd)
            MelvaNexStart.Click(f.cmdNew)
            MelvaNexStart.Type(f.txtLetterName, "Demand 2")
            m.Pick = Path.Combine(d.Dir, "demand2.doc")
            File.WriteAllText(m.Pick, "")
            ' The name and path button takes its path from Pick.
            MelvaNexStart.Click(f.cmdNamePath)
            MelvaNexStart.Click(f.cmdLetterSave)
            ' Both letters are stored with CourtSheriff 0 and Account 1. The added report letter
            ' keeps its own report path.
            Assert.Equal("Demand 2|" & m.Pick & "|0|1" & vbLf & "Release of Wages|C:\DraraFen\Letters\Maryland\MrptMDReleaseOfWages.rpt|0|1",
                         d.Sql(MelvaNexStart.Main, "SELECT LetterName, LetterPath, CourtSheriff, Account FROM NonScheduledLetters ORDER BY 1"))
            f.lstNameList.SelectedIndex = f.lstNameList.FindString("Demand 2")
            MelvaNexStart.MouseClick(f.lstNameList)
            m.Answer = DialogResult.Yes
            MelvaNexStart.Click(f.cmdDelete)
            ' Deleting a letter flags it with NeedDelete = 1 instead of removing the row.
            Assert.Equal("1", d.Sql(MelvaNexStart.Main, "SELECT NeedDelete FROM NonScheduledLetters WHERE LetterName = 'Demand 2'"))
        End Using
    End Sub

    <Fact>
    Public Sub Letters_an_edited_letter_opened_again_can_still_be_saved()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Dim f = OpenLetters(m)
            f.lstMrpt.SelectedIndex = f.lstMrpt.FindString("Release of Wages")
            MelvaNexStart.MouseClick(f.lstMrpt)
            MelvaNexStart.Click(f.cmdAdd)
            f.lstNameList.SelectedIndex = 0
            ' Opening the added letter loads it for editing before its name is changed.
            MelvaNexStart.MouseClick(f.lstNameList, True)
            MelvaNexStart.Type(f.txtLetterName, "Release of Wages MD")
            f.lstNameList.SelectedIndex = 0
            MelvaNexStart.MouseClick(f.lstNameList, True) ' the same letter again: the edit stays
            MelvaNexStart.Click(f.cmdLetterSave)
            ' The single letter row carries the edited name.
            Assert.Equal("Release of Wages MD", d.Sql(MelvaNexStart.Main, "SELECT LetterName FROM NonScheduledLetters"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_a_pool_takes_another_header_and_deleting_a_header_or_pool_hands_its_users_to_the_default_and_spares_Main_and_the_default()
        Using d As New DataFolder()
            ' Main is a header and also a pool. The Main pool uses the Old header, and account A1
            ' is in Pool B.
            d.Sql(MelvaNexStart.Main, "INSERT INTO LetterHeaders (HeaderName, OnlineID) VALUES ('Main', 'ONLINE1'), ('Branch', 'ONLINE1'), ('Old', 'ONLINE1'); " &
                  "INSERT INTO DebtPools (DebtPool, HeaderName, OnlineID) VALUES ('Main', 'Old', 'ONLINE1'), ('Pool B', 'Main', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, DebtPool, OnlineID) VALUES ('A1', 'Pool B', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                Dim pick = Sub(l As ListBox, name As String)
                               ' FindStringExact selects only the entry with exactly that name.
                               l.SelectedIndex = l.FindStringExact(name)
                               MelvaNexStart.MouseClick(l)
                           End Sub
                f.lstDebtPools.SelectedIndex = f.lstDebtPools.FindStringExact("Pool B")
                MelvaNexStart.MouseClick(f.lstDebtPools, True)
                f.cboHeaderName.SelectedItem = "Branch" ' a pick from the list raises no TextChanged under Mono
                MelvaNexStart.Click(f.cmdSavePool)
                ' The pool's new header is saved.
                Assert.Equal("Branch", d.Sql(MelvaNexStart.Main, "SELECT HeaderName FROM DebtPools WHERE DebtPool = 'Pool B'"))
                pick(f.lstLetterHeaders, "Main")
                ' The header and the pool named Main cannot be deleted: their delete buttons are
                ' disabled once selected.
                Assert.False(f.cmdDeleteHeader.Enabled)
                pick(f.lstDebtPools, "Main")
                Assert.False(f.cmdDeletePool.Enabled)
                f.CboDefaultHeader.SelectedItem = "Branch"
                pick(f.lstLetterHeaders, "Branch")
                MelvaNexStart.Click(f.cmdDeleteHeader)
                ' The header chosen as default is refused with a single message.
                Assert.Contains("You can not delete the letter head that is being used as the 'default'", m.Messages.Single())
                m.Answer = DialogResult.Yes
                pick(f.lstLetterHeaders, "Old")
                MelvaNexStart.Click(f.cmdDeleteHeader)
                ' Old is deleted, while Main and the default Branch remain.
                Assert.Equal("Branch" & vbLf & "Main", d.Sql(MelvaNexStart.Main, "SELECT HeaderName FROM LetterHeaders ORDER BY 1"))
                ' The Main pool that used Old is handed to the default header, Branch.
                Assert.Equal("Branch", d.Sql(MelvaNexStart.Main, "SELECT HeaderName FROM DebtPools WHERE DebtPool = 'Main'"))
                pick(f.lstDebtPools, "Pool B")
                MelvaNexStart.Click(f.cmdDeletePool)
                Assert.Equal("Main", d.Sql(MelvaNexStart.Main, "SELECT group_concat(DebtPool) FROM DebtPools"))
                ' Deleting Pool B moves its account to the Main pool, which is now the only pool
                ' left.
                Assert.Equal("Main", d.Sql(MelvaNexStart.Main, "SELECT DebtPool FROM Judgment"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_a_cleared_state_keeps_its_accounts_and_cancel_puts_swapped_states_back()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO PreferencesOther (State1, State2, OnlineID) VALUES ('MD', 'VA', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, StateName, OnlineID) VALUES ('A1', 'MD', 'ONLINE1'), ('A2', 'VA', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                Dim leave = Sub(c As TextBox, s As String)
                                c.Text = s
                                ' OnLeave is protected on Control, so reflection calls it to raise
                                ' the box's Leave handling after the text is set.
                                GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
                            End Sub
                Dim states = Function() d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, StateName FROM Payment1 ORDER BY 1")
                ' Clearing a state does not change the accounts that use it.
                leave(f.txtState2, "")
                Assert.Equal("A1|MD" & vbLf & "A2|VA", states())
                leave(f.txtState2, "VA")
                ' DC serves as a spare name, so the four leaves make MD and VA trade places: A1
                ' ends on VA and A2 on MD.
                leave(f.txtState1, "DC")
                leave(f.txtState2, "MD")
                leave(f.txtState1, "VA")
                Assert.Equal("A1|VA" & vbLf & "A2|MD", states())
                MelvaNexStart.Click(f.CmdCancel)
                ' Cancel puts each account's state back as it was.
                Assert.Equal("A1|MD" & vbLf & "A2|VA", states())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_a_new_state_rate_rebalances_an_account_with_a_rate_change_slot_left_without_a_date()
        Using d As New DataFolder()
            ' The account holds a 6% rate from its interest date. Slot 2 has a rate change of 5%
            ' but no date.
            d.Sql(MelvaNexStart.Main, "INSERT INTO PreferencesOther (State1, OnlineID) VALUES ('MD', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, judgment, amount, apr, interestdate, OnlineID) VALUES ('A1', 1, 1000, '6', '1/1/2024', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, StateName, LastPayment1, LastRebate1, LastRecoveryFees1, LastCreditorFees1, LastCourtCosts1, LastChangeRate2, LastAPR2, OnlineID) " &
                  "VALUES ('A1', 'MD', 0, 0, 0, 0, 0, 1, '5', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                ' The new 7% rate, its date and the state MD are set up for the state rates
                ' handler.
                f.txtNewAPR.Text = "7"
                f.txtDate.Text = "3/1/2024"
                f.cboStateName.SelectedItem = "MD"
                ' The state rates panel is never shown, so its button is pressed through its handler.
                GetType(MelvaNex.FrmPreferences).GetMethod("cmdSetRate_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
                ' The dated rate change is kept as the account's line; the undated one is dropped.
                Assert.Equal("2024-03-01 00:00:00|7|1|", d.Sql(MelvaNexStart.Main, "SELECT LastDate2, LastAPR2, LastChangeRate2, LastAPR3 FROM Payment1"))
            End Using
        End Using
    End Sub

End Class
