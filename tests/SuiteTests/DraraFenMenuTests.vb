''' <summary>
''' DraraFen's menu (issue 14) reached by a login behind the licence gate (DraraFenSession): its
''' lists, search and account jobs, against accounts seeded in the company's online database.
''' </summary>
Public Class DraraFenMenuTests
    Inherits DraraFenSession

    ''' <summary>Two accounts of creditor Acme Bank (a judgment against Smith, active, and a closed collection against Jones, inactive), an orphaned debtor and a lead.</summary>
    Private Function Seeded() As DraraFen.FrmMenu
        Dim menu As DraraFen.FrmMenu = ToMenu()
        Dim id As String = "'" & DraraFenFixture.CompanyID & "'"
        Sql(DraraFenFixture.OnlineDb, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, Active_Creditor, OnlineID) VALUES ('C1', 'Acme Bank', 1, " & id & ");" &
            "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, IsLead, OnlineID) VALUES ('C2', 'Lead Co', 1, " & id & ");" &
            "INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, Active_Debtor, OnlineID) VALUES ('D1', 'Smith', 'Ann', 1, " & id & "), ('D2', 'Jones', 'Bob', 0, " & id & ");" &
            "INSERT INTO Debtors (IDNumber, D_last_NAME, D_First_Name, IsOrphan, OnlineID) VALUES ('D3', 'Orphan', 'Olga', 1, " & id & ");" &
            "INSERT INTO Judgment (AccountNumber, CreditorID, WhoAssigned, Judgment, Collection, AccountSubStatus, OnlineID) VALUES ('A1', 'C1', 'TESTER', 1, 0, 'New Account-J', " & id & "), ('A2', 'C1', 'TESTER', 0, 1, 'Closed-C', " & id & ");" &
            "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A1', 'D1', " & id & "), ('A2', 'D2', " & id & ");")
        Return menu
    End Function

    Private Shared Function Names(list As ListBox) As String
        Return String.Join(",", list.Items.Cast(Of Object).Select(Function(x) Strings.Left(CStr(x), 30).Trim()).Where(Function(x) x > ""))
    End Function

    <Fact>
    Public Sub TheListsAndTheSearchShowTheirOwnAccounts()
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.cmdMain.PerformClick()
        Assert.Equal("Acme Bank,Smith, Ann", Names(menu.LstMain))
        menu.cmdDebtors.PerformClick()
        Assert.Equal("Jones, Bob,Smith, Ann", Names(menu.LstMain))
        menu.cmdCreditors.PerformClick()
        Assert.Equal("Acme Bank", Names(menu.LstMain))
        menu.cmdJudgments.PerformClick()
        Assert.Contains("Smith", Names(menu.LstMain))
        Assert.DoesNotContain("Jones", Names(menu.LstMain))
        menu.cmdOrphaned.PerformClick()
        Assert.Equal("Orphan, Olga", Names(menu.LstMain))
        menu.cmdLeads.PerformClick()
        Assert.Equal("Lead Co", Names(menu.lstMain1))
        menu.rdoDebtor.Checked = True
        menu.optLastName.Checked = True
        menu.txtSearch.Text = "smi"
        menu.cmdSearch.PerformClick()
        Assert.Equal("Smith, Ann", Names(menu.lstSearch))
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    ''' <summary>Double-clicks the selected line of a list, as the mouse does.</summary>
    Private Shared Sub DoubleClick(list As ListBox, line As Integer)
        list.SelectedIndex = line
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
    End Sub

    <Fact>
    Public Sub AChecksIssuedEntryIsSavedForAnOpenJudgmentAndTheUsersListShowsEachUsersHistory()
        ' The history's months are read from dates as the program writes them on a US machine.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim menu As DraraFen.FrmMenu = Seeded()
        menu.CmdChecksIssued.PerformClick()
        DoubleClick(menu.LstDB, 0)
        Assert.Equal({"", "Smith, Ann"}, menu.CboDebtorNames.Items.Cast(Of String).Select(Function(x) Strings.Left(x, 35).Trim()))
        menu.CboDebtorNames.SelectedIndex = 1
        menu.TxtCheckMemo.Text = "Filing fee"
        menu.CmdSaveCheck.PerformClick()
        Assert.True(menu.LblSaveDone.Visible)
        Assert.Equal("A1|Filing fee|" & Today.ToString("yyyy-MM-dd"), Sql(DraraFenFixture.OnlineDb, "SELECT AccountNumber || '|' || CheckMemo || '|' || substr(CheckDate, 1, 10) FROM ChecksIssued"))

        Sql(DraraFenFixture.OnlineDb, "INSERT INTO DBHistory (AccountNumber, UserName, AssignedUser, JD_Agreement_Name, DateIn, OnlineID) VALUES ('A1', 'Tester', 'TESTER', 'Smith, Ann', '" & Now.ToUniversalTime.ToString("yyyy-MM-dd HH:mm:ss") & "', '" & DraraFenFixture.CompanyID & "');")
        menu.TabControl1.SelectedTab = menu.TabUtilities
        menu.cmdUsers.PerformClick()
        Dim line As Integer = menu.lstUsers.Items.Cast(Of String).ToList().FindIndex(Function(x) x.StartsWith("Tester "))
        Assert.StartsWith("Tester" & Space(19) & "Yes", menu.lstUsers.Items(line))
        DoubleClick(menu.lstUsers, line)
        Assert.Contains(menu.lstHistory.Items.Cast(Of String), Function(x) x.StartsWith("A1" & Space(28) & "TESTER" & Space(10) & "Smith, Ann"))
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub
End Class
