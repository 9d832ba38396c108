Imports System.Reflection

''' <summary>
''' FrmToDoList (issue 14): the daily queues and the records they open, printing the scheduled
''' letters (report stand-in and mail-merge documents), labels and envelopes. The screen is the
''' menu's default instance, as FrmAccount reads the chosen line back from it. The queues read the
''' local company database; printing switches to the company's online database, as the code does.
''' </summary>
Public Class DraraFenToDoTests

    Private Shared ReadOnly C As String = DraraFenFixture.CompanyID

    Private Shared Function Day(n As Integer) As String
        Return Today.AddDays(n).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>One account or debtor for each queue, and one just outside each filter.</summary>
    Private Shared Sub SeedQueues(d As DataFolder)
        Dim j As String = "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, JC_Agreement_Name, AccountSubStatus, AgreementSent, SOLDate, LastWorked, WhoAssigned, Judgment, OnlineID) VALUES "
        Dim e As String = ", 'TESTER', 1, '" & C & "')"
        d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesOther (OnlineID, ExpiringAgreement, ExpiringSOL, JCJudgmentFee, JCCollectionFee) VALUES ('" & C & "', '30', '30', '0', '0');" &
            j & "('A1', 'Contract Debtor', 'ACME', 'Contract Out-S', '" & Day(-5) & "', NULL, NULL" & e & ", ('A2', 'SOL Debtor', 'ACME', 'Working', NULL, '" & Day(10) & "', NULL" & e &
            ", ('A3', 'Garn Debtor', 'ACME', 'Working', NULL, '" & Day(90) & "', NULL" & e & ", ('A4', 'Review Debtor', 'ACME', 'Working', NULL, NULL, NULL" & e &
            ", ('A5', 'Idle Debtor', 'ACME', 'Working', NULL, NULL, '" & Day(-40) & "'" & e & ";" &
            "UPDATE Judgment SET ReviewDate1 = '" & Today.AddDays(-1).ToShortDateString() & "', ReviewDescription1 = 'Call the bank', ReviewAssigned1 = 'TESTER', ReviewDate2 = '" & Today.AddDays(5).ToShortDateString() & "', ReviewDescription2 = 'Later', ReviewAssigned2 = 'TESTER' WHERE AccountNumber = 'A4';" &
            "UPDATE Judgment SET ReviewDate1 = '', ReviewDate2 = '', ReviewDate3 = '', ReviewDate4 = '', ReviewDate5 = '', ReviewDate6 = '', ReviewDate7 = '', ReviewDate8 = '', ReviewDate9 = '', ReviewDate10 = '' WHERE AccountNumber = 'A5';" &
            "INSERT INTO Garnishments (AccountNumber, ActiveGarnishment, DebtorName1, GarnisheeName, Type, ServeDate, OnlineID) VALUES ('A3', 1, 'Garn Debtor', 'Big Employer', 'Wage', '" & Day(-60) & "', '" & C & "');" &
            "INSERT INTO Payment1 (AccountNumber, CurrentBalance, OnlineID) VALUES ('A3', 125.5, '" & C & "');" &
            "INSERT INTO DebtorLetters (AccountNumber, JDAgreementName, JCAgreementName, Letter12, PaymentStartDate, LastDate2, LastDueDate, OnlineID) VALUES ('A4', 'Review Debtor', 'ACME', 1, '" & Day(-90) & "', '" & Day(-10) & "', '" & Day(20) & "', '" & C & "');" &
            "INSERT INTO Debtors (IDNumber, D_LAST_NAME, D_FIRST_NAME, D_ADDRESS, D_CITY, D_STATE, D_ZIP, Active_Debtor, Judgment, Poss_Execution, OnlineID) VALUES " &
            "('D1', 'Smith', 'Jo', '1 Main St', 'Towson', 'MD', '21204', 1, 1, 1, '" & C & "'), ('D2', 'Jones', 'Al', '2 Main St', 'Towson', 'MD', '21204', 1, 1, 0, '" & C & "');" &
            "INSERT INTO DebtorIndex (IDNumber, AccountNumber, OnlineID) VALUES ('D1', 'A2', '" & C & "'), ('D2', 'A2', '" & C & "')")
    End Sub

    ''' <summary>Clicks the queue's button and returns the lines of the list it shows.</summary>
    Private Shared Function Queue(f As DraraFen.FrmToDoList, button As String, list As String) As String()
        DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
        Dim lst = DirectCast(f.Controls.Find(list, True)(0), ListBox)
        Assert.True(lst.Visible)
        Return lst.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Queues_list_what_their_filters_compute()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            SeedQueues(d)
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            Dim tail As String = " +####" & C & "#####1$"
            Assert.Matches("^" & Today.AddDays(-5).ToString("yyyy/MM/dd") & " +TESTER +Contract Debtor +ACME +#A1" & tail, Assert.Single(Queue(f, "cmdContractsOut", "lstContractsOut")))
            Assert.Matches("^" & Today.AddDays(10).ToShortDateString() & " +SOL Debtor +TESTER +Working +#A2" & tail, Assert.Single(Queue(f, "cmdExpiringSOL", "lstExpiringSOL")))
            Assert.Matches("^  +" & Today.AddDays(-60).ToShortDateString() & " .*\$125\.50 +TESTER +Garn Debtor +Big Employer +Wage +#A3" & tail, Assert.Single(Queue(f, "cmdGarnishments", "lstGarnishment")))
            Assert.Equal("1 Wages;  0 Banks;  0 Other", f.lblBreakDown.Text)
            Assert.Matches("^" & Today.AddDays(-1).ToShortDateString() & " +Call the bank +Review Debtor +#A4" & tail, Assert.Single(Queue(f, "cmdGetReview", "lstReview")))
            Assert.Matches("^Review Debtor +TESTER +ACME +" & Day(-90) & " +" & Today.AddDays(20).ToShortDateString() & " +" & Day(-10) & " +#A4" & tail, Assert.Single(Queue(f, "cmdAllPayments", "lstAllPayments")))
            Assert.Matches("^Smith, Jo +TESTER +#D1" & tail, Assert.Single(Queue(f, "cmdPossGarnishments", "lstPossGarnishments")))
            Assert.Matches("^" & Today.AddDays(-40).ToShortDateString() & " +TESTER +Idle Debtor +Working +#A5" & tail, Assert.Single(Queue(f, "cmdWIP", "lstWIP")))
            Assert.Equal("Last Date Worked", f.lblHeader.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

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
            lst.SelectedIndex = 0
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lst, {New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)})
            DraraFenScreenTests.Signed.Pump()
            Assert.False(f.Visible)
            Assert.Empty(s.Messages)
            If record.StartsWith("D") Then
                Assert.Equal("Smith", DraraFen.My.MyProject.Forms.FrmDebtor.txtD_LAST_NAME.Text)
            Else
                Assert.Equal(record, DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
            End If
        End Using
    End Sub

End Class
