' Drives the payments, debtor, score and PowerDialer screens end to end. Each test seeds rows
' through DataFolder.Sql on the main database, opens a screen's default instance, sets its
' controls and clicks its buttons, then checks both the controls and the stored rows. The
' constructor fills slot 1 of the module's globals before any screen opens. Dispose disposes every
' open form and restores the culture, so the new instance xUnit makes for each test starts from
' fresh default forms. A Windows Forms timer answers message boxes on each tick, and it only ticks
' while Pump or a modal box runs the message loop, so clicks that load or save are followed by
' Pump.
Imports System.Reflection
Imports DraraFen.RecoveryModule

''' <summary>
''' DraraFen's record screens: all payments, the debtor, the score and the PowerDialer
''' campaign, each opened as its caller opens it, with the globals the login leaves for a local
''' company database (p_shoUseLO = 1). Message boxes are answered with m_Answer and kept in m_Messages.
''' </summary>
Public Class DraraFenRecordTests
    Implements IDisposable

    ''' <summary>
    ''' Path of the main company database; the globals point the screens at it, and Sql runs each
    ''' seed and check against it.
    ''' </summary>
    Private Const Main As String = "C:\DraraFen\DraraFenData.mdb"
    Private ReadOnly m_Data As New DataFolder()
    ''' <summary>
    ''' Filled only by CloseMessageBoxes, one entry per box, so tests can assert on box texts after
    ''' the screen has moved on.
    ''' </summary>
    Private ReadOnly m_Messages As New List(Of String)
    ''' <summary>
    ''' Reply given to each box; most tests keep OK, and the delete test sets Yes before it asks for
    ''' confirmation.
    ''' </summary>
    Private m_Answer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' Starts with the instance; as a Windows Forms timer it ticks only while messages are pumped,
    ''' that is while a screen's box is open or Pump is running.
    ''' </summary>
    Private WithEvents m_Closer As New Timer With {.Interval = 200, .Enabled = True}

    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the culture in force
    ''' before the switch to en-US, and Dispose can put it back.
    ''' </summary>
    Private ReadOnly m_OldCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' The code's own texts ("$0.00", M/d/yyyy) are those of the US culture it is written for.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' The connection prefix is kept so that slot 1's database paths become this prefix plus a
        ' file path; p_strDraraFenPathH is set before the H path below reads it.
        Dim jet As String = p_strConnectionString
        p_strDraraFenPath = Main
        p_strDraraFenPathH = "C:\DraraFen\DraraFenH.mdb"
        p_shoDataBase = 1
        ' Each array is filled at index 1 to match p_shoDataBase = 1 set above.
        p_strOnlineID(1) = "ONLINE1"
        p_strOnlineName(1) = "Main Office"
        p_strUserID(1) = "tester"
        p_shoUseLO(1) = 1
        p_shoUseLocalOnline(1) = 1
        p_strOnlinePathDB(1) = jet & Main
        p_strOnlinePathH(1) = jet & p_strDraraFenPathH
        p_shoOnlineUsers(1) = 1
        ' The one other user of slot 1; the debtor save test expects its sync rows to be addressed
        ' to this name.
        p_strOnlineUsers(1, 1) = "bob"
        p_shoPhoneDialerGen(1) = 1
        p_shoTimer = 10
        p_shoAccDeleteAcc(1) = 1
    End Sub

    ''' <summary>
    ''' ToList takes a snapshot, because setting DialogResult closes a box and changes
    ''' Application.OpenForms. A box's text is taken by reading every private String field of its
    ''' form and joining the values with spaces, so an entry may hold the caption as well as the
    ''' message; tests therefore match with Contains, StartsWith or Substring.
    ''' </summary>
    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles m_Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
            m_Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            f.DialogResult = m_Answer
        Next
    End Sub

    ''' <summary>
    ''' Runs the message loop for at least ms milliseconds, calling DoEvents at least once, so load
    ''' work, timer ticks and closes finish before the test reads anything.
    ''' </summary>
    Private Shared Sub Pump(Optional ms As Integer = 300)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop Until sw.ElapsedMilliseconds > ms
    End Sub

    ''' <summary>
    ''' Results are compared as the tests write them: columns joined by '|' and rows by line feeds.
    ''' </summary>
    Private Function Sql(statement As String) As String
        Return m_Data.Sql(Main, statement)
    End Function

    <Fact>
    Public Sub Payments_change_a_row_and_save_works_the_balance_through()
        ' Payment rows store ISO dates; the Judgment's INTERESTDATE uses the short date of the
        ' en-US culture set in the constructor.
        Dim d50 As String = Today.AddDays(-50).ToString("yyyy-MM-dd")
        Sql("INSERT INTO Judgment (AccountNumber, OnlineID, AMOUNT, INTERESTDATE, APR, COURTCOST) VALUES ('A1', 'ONLINE1', 1000, '" & Today.AddDays(-100).ToShortDateString() & "', '10', 0);" &
            "INSERT INTO Payment1 (AccountNumber, OnlineID, StateName, LastDate5, LastPayment5, RecordID5) VALUES ('A1', 'ONLINE1', 'MD', '" & d50 & "', 100, 'R5');" &
            "INSERT INTO Payment2 (AccountNumber, OnlineID, PaymentDate, Payment, RecordID) VALUES ('A1', 'ONLINE1', '" & Today.AddDays(-80).ToString("yyyy-MM-dd") & "', 50, 'P1');" &
            "INSERT INTO Debtors (IDNumber, OnlineID, D_LAST_NAME, D_FIRST_NAME) VALUES ('D1', 'ONLINE1', 'Smith', 'John');" &
            "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A1', 'D1', 'ONLINE1');")
        ' The payments screen loads the account this global names, so it is set before the form is
        ' first shown.
        p_strAccountNumber = "A1"
        Dim f As DraraFen.FrmPayments = DraraFen.My.MyProject.Forms.FrmPayments
        f.Show()
        Pump(1500)
        Assert.Equal("$50.00", f.txtPayment1.Text)
        Assert.Equal("$100.00", f.txtPayment2.Text)
        ' Typing 60 replaces the 50 loaded for P1, and picking index 1 in the first row's debtor
        ' list fills its paid-by box.
        f.txtPayment1.Text = "60"
        f.cboDebtorPay1.SelectedIndex = 1
        Assert.Equal("D1", f.txtPaidBy1.Text)
        f.cmdSave.PerformClick()
        Pump(1500)
        ' The 60 payment covers 1,000 × 10% × 20/365 = 5.48 interest and 54.52 principal, leaving
        ' 945.48; slot 5's 100 covers 945.48 × 10% × 30/365 = 7.77 interest and 92.23 principal,
        ' leaving 853.25 with no interest owed.
        Assert.Equal("60|D1", Sql("SELECT Payment, IDNumber FROM Payment2 WHERE RecordID = 'P1'"))
        ' 1,000 at 10% from 100 days ago: 20 days' interest on the first row, 30 days' on slot 5.
        Assert.Equal("60|853.25|0.0", Sql("SELECT SavedPayments, round(LastPrincipalOwed, 2), round(LastInterestOwed, 2) FROM Payment1"))
        ' A box whose text names FrmPayments fails the test even though the timer closed it.
        Assert.DoesNotContain(m_Messages, Function(m) m.Contains("FrmPayments"))
    End Sub

    ''' <summary>The debtor screen as the menu opens it, for debtor D1 with one account.</summary>
    Private Function OpenDebtor(Optional blnNew As Boolean = True) As DraraFen.FrmDebtor
        ' Seeds the debtor, its DebtorsOther row and one LetterTable row only when blnNew is True;
        ' reopening with False avoids a second D1.
        If blnNew Then Sql("INSERT INTO Debtors (IDNumber, OnlineID, D_LAST_NAME, D_FIRST_NAME, D_CITY) VALUES ('D1', 'ONLINE1', 'Smith', 'John', 'Baltimore');" &
            "INSERT INTO DebtorsOther (IDNumber, OnlineID, ENAME) VALUES ('D1', 'ONLINE1', 'Acme');" &
            "INSERT INTO LetterTable (IDNumber, OnlineID, City, RecordID) VALUES ('D1', 'ONLINE1', 'Baltimore', 'L1');")
        ' The debtor screen opens whichever debtor this global names.
        p_strFindIDNumber = "D1"
        Dim f As DraraFen.FrmDebtor = DraraFen.My.MyProject.Forms.FrmDebtor
        f.Show()
        Pump(1500)
        Return f
    End Function

    ''' <summary>
    ''' Raises a control's Leave handlers by calling its protected OnLeave through reflection, as
    ''' when focus moves away, without the form having to hold focus.
    ''' </summary>
    Private Shared Sub Leave(c As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Debtor_change_and_save_writes_the_debtor_and_its_sync_rows_and_refuses_a_bad_date()
        Dim f As DraraFen.FrmDebtor = OpenDebtor()
        ' Opening marks the debtor with the slot's user ID; the save below expects it cleared
        ' again.
        Assert.Equal("tester", Sql("SELECT WhoOpened FROM Debtors"))
        f.txtD_CITY.Text = "Towson"
        f.txtENAME.Text = "Widgets Inc"
        ' 13/45/2001 has neither a valid month nor a valid day in M/d/yyyy, so leaving the box
        ' must empty it and raise a box with that text.
        f.txtD_DOB.Text = "13/45/2001"
        Leave(f.txtD_DOB)
        Assert.Equal("", f.txtD_DOB.Text)
        Assert.Contains(m_Messages, Function(m) m.Contains("13/45/2001 is not a valid date"))
        f.chkSearch02_Needed.Checked = True
        f.cmdSave.PerformClick()
        Pump()
        ' The city and the search flag are saved, the refused date stays empty and WhoOpened is
        ' cleared.
        Assert.Equal("Towson||1|", Sql("SELECT D_CITY, D_DOB, Search02_Needed, WhoOpened FROM Debtors"))
        Assert.Equal("Widgets Inc", Sql("SELECT ENAME FROM DebtorsOther"))
        Assert.Equal("Towson", Sql("SELECT City FROM LetterTable"))
        ' Each changed table gets one DranoRenRI row addressed to bob, the slot's other user,
        ' keyed by that row's own ID (L1 for the letter row).
        Assert.Equal("D1|bob|Debtors" & vbLf & "D1|bob|DebtorsOther" & vbLf & "L1|bob|LetterTable", Sql("SELECT RecordID, WhoFor, WhichTable FROM DranoRenRI ORDER BY WhichTable"))
    End Sub

    <Fact>
    Public Sub Debtor_cancel_drops_the_changes_and_delete_marks_the_debtor()
        Dim f As DraraFen.FrmDebtor = OpenDebtor()
        f.txtD_CITY.Text = "Towson"
        f.cmdCancel.PerformClick()
        Pump()
        ' Cancel keeps Baltimore but still clears WhoOpened.
        Assert.Equal("Baltimore|", Sql("SELECT D_CITY, WhoOpened FROM Debtors"))
        f = OpenDebtor(False)
        ' Yes confirms the delete question; the row stays and is only flagged with NeedDelete.
        m_Answer = DialogResult.Yes
        f.cmdDeleteDebtor.PerformClick()
        Pump()
        Assert.Equal("1", Sql("SELECT NeedDelete FROM Debtors WHERE IDNumber = 'D1'"))
    End Sub

    <Fact>
    Public Sub Score_totals_copy_back_to_the_debtor_and_the_rows_are_saved()
        Dim d As DraraFen.FrmDebtor = OpenDebtor()
        d.cmdScore.PerformClick()
        Pump(1000)
        Dim s As DraraFen.FrmScore = DraraFen.My.MyProject.Forms.FrmScore
        Dim dte As String = Today.AddYears(-2).AddDays(-1).ToShortDateString()
        ' Two years old is the third band: Level 2 scores 32 points and 40 dollars, drugs add 65, paid drops the dollars.
        s.txtDate1.Text = dte
        s.cboType1.Text = "Level 2"
        s.txtDate2.Text = dte
        s.chkPaid2.Checked = True
        s.chkDrugs2.Checked = True
        s.cboType2.Text = "Level 2"
        Assert.Equal("32|40|97|0", String.Join("|", s.lblCriminalScore1.Text, s.lblDollarScore1.Text, s.lblCriminalScore2.Text, s.lblDollarScore2.Text))
        s.cmdUpdate.PerformClick()
        ' Update copies the totals to the debtor: 32 + 97 = 129 points and 40 + 0 = 40 dollars.
        Assert.Equal("129|40", d.txtScore1.Text & "|" & d.txtScore2.Text)
        s.cmdClose.PerformClick()
        Pump()
        ' Closing the score screen leaves the debtor screen open.
        Assert.True(d.Visible)
        ' Both rows are stored for D1; ordering by Paid puts the unpaid row first.
        Assert.Equal("D1|Level 2|False|False" & vbLf & "D1|Level 2|True|True", Sql("SELECT IDNumber, CaseType, Drugs, Paid FROM Score ORDER BY Paid"))
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub PowerDialer_campaign_lists_the_callable_debtors_in_the_dialer_database()
        Sql("INSERT INTO Judgment (AccountNumber, OnlineID, Judgment, WhoAssigned, AccountSubStatus) VALUES ('A1', 'ONLINE1', 1, 'tester', '');" &
            "INSERT INTO Payment1 (AccountNumber, OnlineID, CurrentBalance) VALUES ('A1', 'ONLINE1', 500);" &
            "INSERT INTO Debtors (IDNumber, OnlineID, D_LAST_NAME, D_FIRST_NAME, D_PHONE1) VALUES ('D1', 'ONLINE1', 'Smith', 'John', '410-555-0100');" &
            "INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES ('A1', 'D1', 'ONLINE1');")
        Dim f As DraraFen.FrmPhoneDialer = DraraFen.My.MyProject.Forms.FrmPhoneDialer
        f.Show()
        Pump(1000)
        f.cmdPowerDialer.PerformClick()
        Pump()
        ' Exactly one box is raised, and its first 28 characters are the start prompt.
        Assert.Equal("Start your Power Dialer now!", m_Messages.Single().Substring(0, 28))
        ' The campaign is written to a separate Contact1 database, with the dashes taken out of
        ' the phone number.
        Assert.Equal("A1|D1|Smith|4105550100|ONLINE1|1", m_Data.Sql("C:\PowerDialer\Database\Contact1.mdb", "SELECT ACCOUNTNO, IDNumber, LASTNAME, PHONE1, OnlineID, strDatabase FROM Contact1"))
        ' WhoOpened still holds tester after the campaign.
        Assert.Equal("tester", Sql("SELECT WhoOpened FROM Debtors"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposed, not closed (their close paths open the next screen), so the next test gets new
        ' default instances.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        m_Closer.Dispose()
        m_Data.Dispose()
        ' Restores the culture captured before the constructor changed it.
        Threading.Thread.CurrentThread.CurrentCulture = m_OldCulture
    End Sub

    <Fact>
    Public Sub Debtor_shows_and_keeps_its_last_result()
        ' Two results of StatusType '2' are seeded with the debtor, whose LastResult names one of
        ' them.
        Sql("INSERT INTO Status (OnlineID, StatusName, StatusType) VALUES ('ONLINE1', 'Promised', '2'), ('ONLINE1', 'Refused', '2');" &
            "INSERT INTO Debtors (IDNumber, OnlineID, D_LAST_NAME, D_CITY, LastResult) VALUES ('D1', 'ONLINE1', 'Smith', 'Baltimore', 'Promised');")
        Dim f As DraraFen.FrmDebtor = OpenDebtor(False)
        Assert.Equal("Promised", f.cboLastResult.Text)
        f.txtD_CITY.Text = "Towson"
        f.cmdSave.PerformClick()
        Pump()
        ' Saving another field must not lose the LastResult shown in the combo.
        Assert.Equal("Towson|Promised", Sql("SELECT D_CITY, LastResult FROM Debtors"))
    End Sub

    <Fact>
    Public Sub Payments_open_with_all_160_rows_in_use()
        ' 159 one-dollar rows dated 299 to 141 days ago (i − 300 for i = 1 to 159), with IDs P1 to
        ' P159.
        Dim rows As String = String.Join(", ", Enumerable.Range(1, 159).Select(Function(i) "('A1', 'ONLINE1', '" & Today.AddDays(i - 300).ToString("yyyy-MM-dd") & "', 1, 'P" & i & "')"))
        Sql("INSERT INTO Judgment (AccountNumber, OnlineID, AMOUNT, INTERESTDATE, APR, COURTCOST) VALUES ('A1', 'ONLINE1', 1000, '" & Today.AddDays(-400).ToShortDateString() & "', '10', 0);" &
            "INSERT INTO Payment1 (AccountNumber, OnlineID, StateName, LastDate5, LastPayment5, RecordID5) VALUES ('A1', 'ONLINE1', 'MD', '" & Today.AddDays(-50).ToString("yyyy-MM-dd") & "', 100, 'R5');" &
            "INSERT INTO Payment2 (AccountNumber, OnlineID, PaymentDate, Payment, RecordID) VALUES " & rows & ";")
        p_strAccountNumber = "A1"
        Dim f As DraraFen.FrmPayments = DraraFen.My.MyProject.Forms.FrmPayments
        f.Show()
        ' A longer wait, because 160 rows are loaded.
        Pump(3000)
        ' Slot 5's 100, paid 50 days ago and the latest date, makes 160 payments in all, and the
        ' last box shows it.
        Assert.Equal("$100.00", f.txtPayment160.Text)
        Assert.True(f.cmdSave.Enabled)
        Assert.DoesNotContain(m_Messages, Function(m) m.Contains("FrmPayments"))
    End Sub

    <Fact>
    Public Sub Score_totals_drop_a_paid_rows_dollars_and_a_cleared_rows_points()
        Dim d As DraraFen.FrmDebtor = OpenDebtor()
        d.cmdScore.PerformClick()
        Pump(1000)
        Dim s As DraraFen.FrmScore = DraraFen.My.MyProject.Forms.FrmScore
        Dim dte As String = Today.AddYears(-2).AddDays(-1).ToShortDateString()
        ' Level 2 in the third band: 32 points and 40 dollars a row.
        s.txtDate8.Text = dte
        s.cboType8.Text = "Level 2"
        s.txtDate21.Text = dte
        s.cboType21.Text = "Level 2"
        ' Two Level 2 rows in the third band: 2 × 32 = 64 points and 2 × 40 = 80 dollars.
        Assert.Equal("64|80", s.lblCriminalTotal.Text & "|" & s.lblDollarTotal.Text)
        s.chkPaid21.Checked = True
        ' Clearing row 8's date and leaving the box removes both of row 8's values, while row 21,
        ' now paid, keeps its 32 points without its 40 dollars, giving 32 and 0.
        s.txtDate8.Text = ""
        Leave(s.txtDate8)
        Assert.Equal("32|0", s.lblCriminalTotal.Text & "|" & s.lblDollarTotal.Text)
        s.cmdUpdate.PerformClick()
        Assert.Equal("32|0", d.txtScore1.Text & "|" & d.txtScore2.Text)
    End Sub
End Class
