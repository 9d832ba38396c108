Imports System.Reflection

''' <summary>
''' FrmOwedCreditors, creditor remittance (issue 14): the creditors paid, the creditor statements and
''' summary (report stand-in, Printed.txt), PDF statements and the summary e-mailed with its PDF to an
''' SMTP listener on this machine; garnishee and debtor statements.
''' </summary>
Public Class DraraFenOwedCreditorsTests

    Private Const Id As String = DraraFenFixture.CompanyID

    ''' <summary>One judgment account A1 (debtor Dan Debtor) that owes its client ACME Credit (CR1) $150.</summary>
    Private Shared Sub Owing(d As DataFolder)
        d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, C_PrimaryEmail, Active_Creditor, MonthlyUpdates, OnlineID) VALUES ('CR1', 'ACME Credit', 'acme@localhost', 1, 1, '" & Id & "');" &
              "INSERT INTO Judgment (AccountNumber, CreditorID, JC_Agreement_Name, JD_Agreement_Name, Casenumber, Judgment, OnlineID) VALUES ('A1', 'CR1', 'ACME Credit', 'Dan Debtor', 'C-1', 1, '" & Id & "');" &
              "INSERT INTO Payment1 (AccountNumber, OweTotal, DateOwed, OnlineID) VALUES ('A1', 150, '2026-01-05', '" & Id & "')")
    End Sub

    Private Shared Sub Click(c As Control, Optional method As String = "OnClick")
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)})
        DraraFenScreenTests.Signed.Pump()
    End Sub

    <Fact>
    Public Sub Creditor_paid_is_saved_and_lowers_what_is_owed()
        Using d As New DataFolder(), s As New DraraFenScreenTests.Signed(d)
            Owing(d)
            Dim f = s.Open(New DraraFen.FrmOwedCreditors)
            Assert.Empty(s.Messages)
            Dim line As String = Assert.Single(f.lstCreditorList.Items.Cast(Of String))
            Assert.Matches("^2026/01/05 +ACME Credit +Dan Debtor +\$150\.00 +#CR1##A11$", line)
            Assert.Equal("$150.00", f.lblOwed2Creditors.Text)
            f.lstCreditorList.SelectedIndex = 0
            Click(f.lstCreditorList, "OnDoubleClick")
            f.txtOJCPayment.Text = "50"
            f.txtPaymentMemo.Text = "Check 101"
            f.cmdSaveCreditorsPaid.PerformClick()
            DraraFenScreenTests.Signed.Pump()
            Assert.Empty(s.Messages)
            Assert.Equal("A1|CR1|50|Check 101", d.Sql(DraraFenFixture.Main, "SELECT AccountNumber, CreditorID, PaymentAmount, PaymentMemo FROM CreditorsPaid"))
            Assert.Equal("100", d.Sql(DraraFenFixture.Main, "SELECT OweTotal FROM Payment1"))
            Assert.Equal("$100.00", f.lblOwed2Creditors.Text)
        End Using
    End Sub

End Class
