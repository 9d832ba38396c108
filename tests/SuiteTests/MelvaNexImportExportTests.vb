''' <summary>Import and Export give each account its own values, not the row before's (issue 23), each screen opened as DraraFen hands it over.</summary>
Public Class MelvaNexImportExportTests

    <Fact>
    Public Sub Import_without_interest_and_SOL_columns_dates_each_account_from_its_own_account_date()
        Using d As New DataFolder()
            d.Sql("C:\DraraFen\XMLImport.mdb", "ALTER TABLE XMLImport ADD Acct TEXT; ALTER TABLE XMLImport ADD Balance TEXT; ALTER TABLE XMLImport ADD Opened TEXT; ALTER TABLE XMLImport ADD LastName TEXT; " &
                  "INSERT INTO XMLImport (Acct, Balance, Opened, LastName) VALUES ('X100', '100', '1/5/2024', 'Ames'), ('X101', '200', '2/9/2024', 'Byrd'), ('X102', '300', '3/1/2024', 'Cole')")
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (idnumber, C_CreditorsIDName, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 1, 'ONLINE1'); " &
                  "INSERT INTO Users (UserName, OnlineID) VALUES ('admin', 'ONLINE1'); INSERT INTO DebtPools (DebtPool, OnlineID) VALUES ('Pool A', 'ONLINE1'); " &
                  "INSERT INTO Status (StatusName, StatusType, OnlineID) VALUES ('Open', '4', 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Import")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmImport)
                m.Answer = DialogResult.Yes
                MelvaNexStart.Click(f.cmdStart)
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
                Assert.Equal("X100|1/5/2024|1/5/2024" & vbLf & "X101|2/9/2024|2/9/2024" & vbLf & "X102|3/1/2024|3/1/2024",
                             d.Sql(MelvaNexStart.Main, "SELECT AccountNumber, InterestDate, SOLStartDate FROM Judgment ORDER BY AccountNumber"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Export_gives_an_account_without_a_Payment1_row_blank_figures()
        Using d As New DataFolder()
            d.Sql(MelvaNexStart.Main, "INSERT INTO Creditors (idnumber, C_CreditorsIDName, active_creditor, OnlineID) VALUES ('CR1', 'Acme', 1, 'ONLINE1'); " &
                  "INSERT INTO Judgment (AccountNumber, CreditorID, JD_Agreement_Name, AccountSubStatus, OnlineID) VALUES ('J-1001', 'CR1', 'Abel, Ann', 'Open', 'ONLINE1'), ('J-1005', 'CR1', 'Zane, Zed', 'Open', 'ONLINE1'); " &
                  "INSERT INTO Payment1 (AccountNumber, CurrentPrincipal, CurrentBalance, LastDate2, LastPayment2, LastPayment3, LastPayment4, SavedPayments, OnlineID) " &
                  "VALUES ('J-1001', 1400, 1720.25, '2024-05-10 00:00:00', 50, 50, 25, 300, 'ONLINE1')")
            Using m As New MelvaNexStart(d, "Export")
                Dim f = DirectCast(m.Screen, MelvaNex.FrmExport)
                f.cboActiveCreditor1.SelectedIndex = 0
                MelvaNexStart.Click(f.cmdPopList)
                MelvaNexStart.Click(f.cmdCreateMailMerge)
                Assert.Equal("J-1001|1400|1720.25|425|5/10/2024|50" & vbLf & "J-1005|||||",
                             d.Sql(MelvaNexStart.W, "SELECT AccountNumber, CurrentPrincipalOwed, TotalBalanceOwed, TotalPaymentsMade, LastPaymentDate, LastPaymentAmount FROM GetExport ORDER BY AccountNumber"))
            End Using
        End Using
    End Sub
End Class
