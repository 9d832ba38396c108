''' <summary>MelvaNex's jobs (issue 8), each started as DraraFen starts it: ToApps names the screen, FrmStartUp opens it.</summary>
Public Class MelvaNexTests

    <Fact>
    Public Sub Heartbeat_then_closing_hands_back_to_DraraFen()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences")
            Assert.Equal("FrmPreferences", m.Screen.GetType().Name)
            Dim first As String = d.Sql(m.W, "SELECT StillHere FROM FromApps")
            MelvaNexStart.WaitFor(Function() d.Sql(m.W, "SELECT StillHere FROM FromApps") <> first)
            m.Screen.Close()
            Assert.Equal("|preferences|1|1", d.Sql(m.W, "SELECT WhichScreen, pw_strFromScreen, SendHome, NeedPermissions FROM ToApps, FromApps"))
            Assert.Equal("From|1|0", d.Sql(m.W, "SELECT ToFrom, pw_shoAdminGen1s, pw_shoAdminGen2s FROM ToFromAppsPermissions1"))
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_save_writes_the_company_info()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO CompanyInfo (OnlineID, Company_Name) VALUES ('ONLINE1', 'Old')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                f.txtCompanyName.Text = "O'Hara Recovery"
                f.txtCompanyContact.Text = "Ann"
                f.txtCompanyAddress1.Text = "1 Main St"
                f.txtCompanyAddress2.Text = "Baltimore, MD 21201"
                f.txtCompanyPhone1.Text = "555-0100"
                f.txtCompanyEmail.Text = "ann@example.com"
                f.CmdSave.PerformClick()
                Assert.Equal("O'Hara Recovery", d.Sql(MelvaNexStart.Main, "SELECT Company_Name FROM CompanyInfo WHERE OnlineID = 'ONLINE1'"))
                Assert.Equal("O'Hara Recovery", d.Sql("C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb", "SELECT OnlineName1 FROM RPSUsers"))
                Assert.Equal("|1", d.Sql(MelvaNexStart.W, "SELECT WhichScreen, SendHome FROM ToApps, FromApps"))
                Assert.Empty(m.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Preferences_add_user_then_delete_reassigns_his_accounts()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Users (UserName, OnlineID) VALUES ('admin', 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, WhoAssigned, OnlineID) VALUES ('C1', 'bob', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Preferences")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
                MelvaNexStart.Click(f.cmdNewUser)
                f.txtUserName.Text = "bob"
                f.txtUserPassword.Text = "pw"
                f.chkStatsGen.Checked = True
                MelvaNexStart.Click(f.cmdSaveUser)
                Assert.Equal("pw|1|0|No", d.Sql(MelvaNexStart.Main, "SELECT UserPassword, StatsGen, AdminGen, LoggedIn FROM Users WHERE UserName = 'bob'"))
                f.lblAssignDeleted.Text = "admin"
                f.lstUsers.SelectedIndex = f.lstUsers.FindString("bob")
                MelvaNexStart.MouseClick(f.lstUsers)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdDeleteUser)
                Assert.Equal("", d.Sql(MelvaNexStart.Main, "SELECT * FROM Users WHERE UserName = 'bob'"))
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
                  "INSERT INTO Debtors (IdNumber, D_First_Name, D_Last_Name, OnlineID) VALUES ('D1', 'John', 'Doe', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Export")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmExport)
                f.cboActiveCreditor1.SelectedIndex = 0
                MelvaNexStart.Click(f.cmdPopList)
                Assert.Equal({"A1", "A2"}, f.lstAccountNumbers.Items.Cast(Of String))
                MelvaNexStart.Click(f.cmdCreateMailMerge)
                Assert.Equal("A1|CV-1|Acme|Towson|John|Doe" & vbLf & "A2|CV-2|Acme|Towson||", d.Sql(MelvaNexStart.W, "SELECT AccountNumber, CaseNumber, CreditorName, CreditorCity, Debtor1FirstName, Debtor1LastName FROM GetExport ORDER BY AccountNumber"))
                Assert.Contains(m.Messages, Function(x) x.Contains("Processing is now done"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Import_maps_the_sheet_columns_and_imports_the_accounts()
        Using d As New DataFolder()
            d.Sql("C:\DraraFen\XMLImport.mdb", "ALTER TABLE XMLImport ADD Acct TEXT; ALTER TABLE XMLImport ADD Balance TEXT; ALTER TABLE XMLImport ADD Opened TEXT; ALTER TABLE XMLImport ADD LastName TEXT; " &
                  "INSERT INTO XMLImport (Acct, Balance, Opened, LastName) VALUES ('X-1', '125.50', '3/4/2021', 'Doe')")
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (idnumber, C_CreditorsIDName, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 1, 'ONLINE1'); " &
                  "INSERT INTO Users (UserName, OnlineID) VALUES ('admin', 'ONLINE1'); INSERT INTO DebtPools (DebtPool, OnlineID) VALUES ('Pool A', 'ONLINE1'); " &
                  "INSERT INTO Status (StatusName, StatusType, OnlineID) VALUES ('Open', '4', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Import")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmImport)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdStart)
                Assert.Equal({"Acct", "Balance", "ID", "LastName", "Opened"}, f.cboField01.Items.Cast(Of String).Where(Function(x) x > ""))
                f.cboField01.SelectedItem = "Acct"
                f.cboField03.SelectedItem = "Balance"
                f.cboField04.SelectedItem = "Opened"
                f.cboField20.SelectedItem = "LastName"
                f.rdoCollections.Checked = True
                f.cboActiveCreditor.SelectedIndex = f.cboActiveCreditor.FindString("Acme")
                f.cboWhoAssigned.SelectedItem = " admin"
                f.cboDebtPool.SelectedItem = "Pool A"
                f.cboCollectionType.SelectedItem = "Open"
                f.txtSOL.Text = "3"
                f.txtSettlement.Text = "50"
                f.txtPrincipalPerC1.Text = "30"
                f.txtOJCFeesPerC1.Text = "30"
                MelvaNexStart.Click(f.cmdDoImport)
                Assert.Contains(m.Messages, Function(x) x.Contains("There are 1 accounts to upload"))
                Assert.Equal("X-1|125.5|CR1|admin|Pool A|1", d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, Amount, CreditorID, WhoAssigned, DebtPool, Collection FROM Judgment"))
                Assert.Equal("Doe", d.Sql(MelvaNexStart.Main, "SELECT D_Last_Name FROM Debtors INNER JOIN DebtorIndex ON Debtors.IdNumber = DebtorIndex.IdNumber"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PaidSearches_defines_a_locate_and_populates_the_locate_file()
        Using d As New DataFolder()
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
                f.txtNumberOnList.Text = "5"
                f.txtMinNumber.Text = "1"
                f.txtBalanceDue.Text = "100"
                For Each strField In {"Last_Name", "SSN"}
                    f.lstAvailableName.SelectedItem = strField
                    MelvaNexStart.MouseClick(f.lstAvailableName, True)
                Next
                MelvaNexStart.Click(f.cmdSaveLocate)
                Assert.Equal("Bank Run|0|1|Last_Name|SSN", d.Sql(MelvaNexStart.Main, "SELECT LocateName, TypePOE, TypeBank, MyFieldName01, MyFieldName02 FROM POELocates"))
                MelvaNexStart.Click(f.cmdPopulateLocate)
                Assert.Equal("Doe|111-22-3333", d.Sql("C:\DraraFen\ExportLocate.mdb", "SELECT Last_Name, SSN FROM ExportLocate"))
                Assert.Equal("Last_Name|char(100)" & vbLf & "SSN|char(11)", d.Sql("C:\DraraFen\ExportLocate.mdb", "SELECT name, type FROM pragma_table_info('ExportLocate')").Replace(" ", ""))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Statistics_show_current_values_by_kind_of_account()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Judgment (AccountNumber, CaseNumber, Judgment, Collection, Satisfied, AccountSubStatus, OnlineID) VALUES " &
                  "('J1', 'CV-1', 1, 0, 0, 'Open-J', 'ONLINE1'), ('C1', '', 0, 1, 0, 'Open-C', 'ONLINE1'), ('S1', 'CV-3', 1, 0, 1, 'Satisfied-J', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, CurrentBalance, TotalPayments, OnlineID) VALUES ('J1', 1000, 0, 'ONLINE1'), ('C1', 250.5, 0, 'ONLINE1'), ('S1', 0, 300, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "StatsMenu")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmStatsMenu)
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
                Dim f = MelvaNexStart.WaitFor(Function() Application.OpenForms.OfType(Of MelvaNex.FrmLetters).FirstOrDefault(Function(x) x.Visible))
                MelvaNexStart.Pump(500)
                f.cboC1.SelectedIndex = 2
                MelvaNexStart.Click(f.cmdSave)
                Assert.Equal("C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt", d.Sql(MelvaNexStart.Main, "SELECT Path1_C FROM PreferencesCollections"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MarylandData_search_a_judgment_and_create_an_account()
        Using d As New DataFolder()
            d.Sql("online/appdata.db", "INSERT INTO MarylandDataGarrinix (JCName, JDName, CaseNumber, AwardAmount, AwardDate) VALUES " &
                  "('ACME BANK', 'DOE JOHN', '0101-SP-1', 900, '2019-05-06 00:00:00'), ('ACORN LLC', 'ROE ANN', '0101-SP-2', 50, '2019-05-07 00:00:00'), ('ZETA', 'X', '0101-SP-3', 1, '2019-05-08 00:00:00')")
            Using m As New MelvaNexStart(d, "MDMenu", "J212086A28A20115A22A34X61QD70Q8NSK")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmMDMenu)
                f.txtSearch.Text = "AC"
                MelvaNexStart.Click(f.cmdSearch)
                Assert.Equal("Number of Records: 2", f.Label1.Text)
                f.lstMain.SelectedIndex = 0
                MelvaNexStart.MouseClick(f.lstMain, True)
                Assert.Equal("0101-SP-1", f.txtCaseNumber.Text)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdCreate)
                Assert.Equal("1", d.Sql(MelvaNexStart.Main, "SELECT Solicitation FROM Judgment"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Permission_flags_from_DraraFen_keep_a_user_without_rights_from_adding_users()
        Using d As New DataFolder(), m As New MelvaNexStart(d, "Preferences", strWSetUp:="UPDATE ToFromAppsPermissions2 SET pw_shoPrefUsers1s = '0'")
            Dim f = DirectCast(m.Screen, MelvaNex.FrmPreferences)
            MelvaNexStart.Click(f.cmdNewUser)
            Assert.Equal(1, m.Messages.Count)
            Assert.Contains("You do not have permission to add new users!", m.Messages(0))
            Assert.False(f.txtUserName.Enabled)
            f.Close()
            Assert.Equal("0|1", d.Sql(MelvaNexStart.W, "SELECT pw_shoPrefUsers1s, pw_shoPrefGen1s FROM ToFromAppsPermissions2"))
        End Using
    End Sub

End Class
