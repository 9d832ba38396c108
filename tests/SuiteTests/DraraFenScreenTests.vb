' Drives the client, address book, find, to-do, admin, bulk and resize screens the way a signed-in
' user would, with one fresh DataFolder and Signed pair per test. Signed's constructor prepares
' the data and sets the module's globals by reflection, then hooks a timer that answers every
' message box with Yes and a handler that records thrown exceptions. Open shows a screen and pumps
' messages so its load work runs. Tests then fill controls, click buttons or raise list clicks
' through Click, and read controls back or query the main or online database. Each Using disposes
' Signed before the DataFolder, so all forms are gone before their data is.
Imports System.Reflection

''' <summary>
''' DraraFen's client, address book, find, to-do and transfer screens. Each is opened as the
''' menu opens it, behind the licence gate: DraraFenFixture registers the company, and the globals are
''' those the splash screen and FrmLogin leave for slot 1 (screen size, licence dates, the company and its
''' online database, local use, the user's permissions from his Users row, logged in), in the en-US
''' culture the code's "$0.00" texts assume. Message boxes are answered Yes, their texts (and any
''' exception a handler throws) kept in Messages.
''' </summary>
Public Class DraraFenScreenTests

    Friend Class Signed
        Implements IDisposable
        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly m_Closer As New Timer With {.Interval = 200, .Enabled = True}
        Private ReadOnly m_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ''' <summary>
        ''' RecoveryModule is found by name in the application's assembly; its globals are Shared
        ''' fields, so GetValue and SetValue take Nothing as the target.
        ''' </summary>
        Private Shared ReadOnly s_Module As Type = GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen.RecoveryModule")

        Public Sub New(d As DataFolder)
            DraraFenFixture.Register(d)
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            ' Marks every Users row of the online database as logged in.
            d.Sql(DraraFenFixture.OnlineDb, "UPDATE Users SET LoggedIn = 'Yes'")
            ' Slot 1's online paths are this OLE DB string plus credentials; the H path differs
            ' only by the h added to the catalog name.
            Dim db As String = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company1"
            SetGlobal("p_strCompanyID", DraraFenFixture.CompanyID)
            SetGlobal("p_strDraraFenPath", DraraFenFixture.Main)
            SetGlobal("p_strFindIDNumber", "")
            ' What an account screen left for the next one to open (FrmAccount takes it first), and the
            ' admin screen's flag that its close sets back.
            SetGlobal("p_strAccountNumber", "")
            SetGlobal("p_shoAdminAdmin", "0")
            SetGlobal("p_strFromScreen", "main")
            ' FieldInfo.SetValue does not narrow an Integer to a Short or convert a Single, hence
            ' the 1S and CDbl values.
            SetGlobal("p_shoCameFromMain", 1S)
            SetGlobal("p_dblWhatHeight", CDbl(SystemInformation.PrimaryMonitorSize.Height))
            SetGlobal("p_dblWhatWidth", CDbl(SystemInformation.PrimaryMonitorSize.Width))
            SetGlobal("p_dblHeightPer", 1.0)
            SetGlobal("p_dblWidthPer", 1.0)
            ' The licence window runs from today to 60 days ahead, in the en-US short date format
            ' set above.
            SetGlobal("p_strStartDate", Today.ToShortDateString())
            SetGlobal("p_strExpirationDate", Today.AddDays(60).ToShortDateString())
            Slot("p_strOnlineID", DraraFenFixture.CompanyID)
            Slot("p_strOnlineName", "Fixture Recovery")
            ' UCase gives TESTER, the form the tests below write into WhoAssigned.
            Slot("p_strUserID", UCase(DraraFenFixture.UserName))
            Slot("p_strOnlinePathDB", db & "; User ID=u; Password=p;")
            Slot("p_strOnlinePathH", db & "h; User ID=u; Password=p;")
            Slot("p_shoUseLO", 1S)
            For Each col As String In d.Sql(DraraFenFixture.OnlineDb, "PRAGMA table_info(Users)").Split(ChrW(10)).Select(Function(l) l.Split("|"c)(1))
                If s_Module.GetField("p_sho" & col)?.FieldType Is GetType(Short()) Then Slot("p_sho" & col, 1S)
            Next
            ' Application.ThreadException is a Shared event, so Dispose removes this handler;
            ' otherwise later tests would keep adding to a list nobody reads.
            AddHandler m_Closer.Tick, AddressOf CloseMessageBoxes
            AddHandler Application.ThreadException, AddressOf Thrown
        End Sub

        ''' <summary>
        ''' GetField returns Nothing for an unknown name, and the call then throws
        ''' NullReferenceException.
        ''' </summary>
        Public Shared Sub SetGlobal(name As String, value As Object)
            s_Module.GetField(name).SetValue(Nothing, value)
        End Sub

        ''' <summary>
        ''' Writes element 1 of the existing global array in place; the array itself is not
        ''' replaced.
        ''' </summary>
        Private Shared Sub Slot(name As String, value As Object)
            DirectCast(s_Module.GetField(name).GetValue(Nothing), Array).SetValue(value, 1)
        End Sub

        ''' <summary>
        ''' Takes a snapshot of the boxes, joins every private String field's value into one entry,
        ''' then closes each box with Yes, which confirms any question a screen asks.
        ''' </summary>
        Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                f.DialogResult = DialogResult.Yes
            Next
        End Sub

        Private Sub Thrown(sender As Object, e As Threading.ThreadExceptionEventArgs)
            Messages.Add(e.Exception.ToString())
        End Sub

        ''' <summary>Shows the screen and pumps messages until its Shown work is done.</summary>
        Public Function Open(Of T As Form)(f As T) As T
            f.Show()
            Pump()
            Return f
        End Function

        ''' <summary>
        ''' Loops until the clock passes now plus ms, calling DoEvents every 10 ms; with ms at 0 or
        ''' below it returns without pumping at all.
        ''' </summary>
        Public Shared Sub Pump(Optional ms As Integer = 300)
            Dim until As Date = Now.AddMilliseconds(ms)
            Do While Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        End Sub

        ''' <summary>
        ''' Disposing every open form, default instances included, lets the next test's My.Forms
        ''' accessors create new ones.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Dispose()
            RemoveHandler Application.ThreadException, AddressOf Thrown
            Threading.Thread.CurrentThread.CurrentCulture = m_Culture
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
        End Sub
    End Class

    <Fact>
    Public Sub Creditor_new_lead_saved_then_deleted()
        ' Using disposes s before d, so forms are disposed before their data folder.
        Using d As New DataFolder(), s As New Signed(d)
            ' Opened with an empty p_strFindIDNumber, the creditor screen starts a new lead.
            Dim f = s.Open(New DraraFen.FrmCreditor)
            f.txtC_CreditorsIDName.Text = "ACME Credit"
            f.txtC_PrimaryCity.Text = "Baltimore"
            f.cmdSave.PerformClick()
            Signed.Pump()
            ' Saving closes and disposes the screen.
            Assert.True(f.IsDisposed)
            Dim id As String = d.Sql(DraraFenFixture.Main, "SELECT IDNumber FROM Creditors WHERE C_CreditorsIDName = 'ACME Credit' AND C_PrimaryCity = 'Baltimore' AND IsLead = 1")
            Assert.NotEmpty(id)
            ' Reopening with the new ID loads the saved lead into a fresh screen.
            Signed.SetGlobal("p_strFindIDNumber", id)
            f = s.Open(New DraraFen.FrmCreditor)
            Assert.Equal("ACME Credit", f.txtC_CreditorsIDName.Text)
            f.cmdDelete.PerformClick()
            Signed.Pump()
            Assert.Equal("1", d.Sql(DraraFenFixture.Main, "SELECT NeedDelete FROM Creditors"))
            ' The delete question is the only box, answered Yes by the timer, and the row is
            ' flagged rather than removed.
            Assert.StartsWith("Are you sure you want to Permanently Delete this Client Lead?", Assert.Single(s.Messages))
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first control with that name anywhere in the form's tree; Find searches the
    ''' children recursively, and indexing throws if nothing matches.
    ''' </summary>
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub Find_by_name_and_phone_opens_the_creditor()
        Using d As New DataFolder(), s As New Signed(d)
            ' The court and the creditor both contain ACME; the Judgment row ties CR1 to the
            ' signed-in user.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Creditors (IDNumber, C_CreditorsIDName, C_PrimaryPhone1, OnlineID) VALUES ('CR1', 'ACME Credit', '410-555-0100', '" & DraraFenFixture.CompanyID & "');" &
                  "INSERT INTO Judgment (AccountNumber, CreditorID, WhoAssigned, OnlineID) VALUES ('A1', 'CR1', 'TESTER', '" & DraraFenFixture.CompanyID & "');" &
                  "INSERT INTO Courts_Sheriffs (IdNumber, CourtName1, OnlineID) VALUES ('CT1', 'Acme County Court', '" & DraraFenFixture.CompanyID & "')")
            Dim f = s.Open(New DraraFen.FrmFind)
            f.txtSearch.Text = "ACME"
            f.cmdFind.PerformClick()
            ' Each result's columns are separated by runs of spaces; Left up to the first double
            ' space plus one keeps the name and one trailing space, with the court listed first.
            Assert.Equal({"Acme County Court ", "ACME Credit "}, f.lstResults.Items.Cast(Of String).Select(Function(x) Strings.Left(x, x.IndexOf("  ") + 1)))
            f.txtSearchPhone.Text = "555-0100"
            f.cmdFindPhone.PerformClick()
            ' The phone search returns only the creditor, with its ID between # marks after the
            ' name.
            Assert.Matches("^410-555-0100 +Creditor: ACME Credit +##CR1#", Assert.Single(f.lstResults.Items.Cast(Of String)))
            f.lstResults.SelectedIndex = 0
            ' Double-clicking the result disposes Find and opens the creditor screen's default
            ' instance on CR1.
            Click(f.lstResults, "OnDoubleClick")
            Assert.True(f.IsDisposed)
            Assert.Equal("ACME Credit", DraraFen.My.MyProject.Forms.FrmCreditor.txtC_CreditorsIDName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ToDo_lists_agreements_expiring_within_the_preference_days()
        Using d As New DataFolder(), s As New Signed(d)
            ' Tail of each VALUES tuple after the expiry date: WhoAssigned, Judgment and OnlineID,
            ' then the closing parenthesis.
            Dim id As String = "', 'TESTER', 1, '" & DraraFenFixture.CompanyID & "')"
            ' With ExpiringAgreement at 30 days, A1 expires in 10 days and is listed, and A2 in 90
            ' days is not. A3, due today but given Closed = 1 by the Replace, is left out.
            d.Sql(DraraFenFixture.Main, "INSERT INTO PreferencesOther (OnlineID, ExpiringAgreement, ExpiringSOL, VerifyDays) VALUES ('" & DraraFenFixture.CompanyID & "', '30', '30', '30');" &
                  "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, Agreement_Expires, WhoAssigned, Judgment, OnlineID) VALUES " &
                  "('A1', 'Due Soon', '" & Today.AddDays(10).ToString("yyyy-MM-dd") & id & ", ('A2', 'Far Off', '" & Today.AddDays(90).ToString("yyyy-MM-dd") & id & ";" &
                  "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, Agreement_Expires, WhoAssigned, Judgment, OnlineID, Closed) VALUES ('A3', 'Closed One', '" & Today.ToString("yyyy-MM-dd") & id.Replace(")", ", 1)"))
            Dim f = s.Open(New DraraFen.FrmToDoList)
            f.cmdExpiringAgreements.PerformClick()
            Assert.Equal("Expiring Agreements", f.lblHeader.Text)
            Dim line As String = Assert.Single(f.lstExpiringAgreements.Items.Cast(Of String))
            ' The date and the name, then #A1 and the hash-separated fields ending with the
            ' company ID and 1.
            Assert.Matches("^" & Today.AddDays(10).ToShortDateString() & " +Due Soon .*#A1 +####" & DraraFenFixture.CompanyID & "#####1$", line)
        End Using
    End Sub

    <Fact>
    Public Sub ToDo_late_payment_opens_its_account()
        Using d As New DataFolder(), s As New Signed(d)
            ' id.Substring(1) drops the leading apostrophe so the tail can follow the unquoted 1.
            Dim id As String = "', '" & DraraFenFixture.CompanyID & "'"
            ' Both began paying 90 days ago; A1 last paid 40 days ago and is late, while A2 paid
            ' 10 days ago and is not.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, WhoAssigned, Judgment, OnlineID) VALUES ('A1', 'TESTER', 1" & id.Substring(1) & "), ('A2', 'TESTER', 1" & id.Substring(1) & ");" &
                  "INSERT INTO DebtorLetters (AccountNumber, JDAgreementName, Letter12, PaymentStartDate, LastDate2, OnlineID) VALUES ('A1', 'Late Payer', 1, '" & Today.AddDays(-90).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(-40).ToString("yyyy-MM-dd") & id & ")," &
                  "('A2', 'On Time', 1, '" & Today.AddDays(-90).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(-10).ToString("yyyy-MM-dd") & id & ")")
            ' Opened through its default instance, unlike in the other tests.
            Dim f = s.Open(DraraFen.My.MyProject.Forms.FrmToDoList)
            f.cmdLatePayments.PerformClick()
            Assert.Equal("Late Payments", f.lblHeader.Text)
            Assert.StartsWith("Late Payer ", Assert.Single(f.lstLatePayments.Items.Cast(Of String)))
            f.lstLatePayments.SelectedIndex = 0
            ' The double-click hides the list screen without raising a box and opens FrmAccount on
            ' A1.
            Click(f.lstLatePayments, "OnDoubleClick")
            Assert.False(f.Visible)
            Assert.Empty(s.Messages)
            Assert.Equal("A1", DraraFen.My.MyProject.Forms.FrmAccount.lblAccountNumber.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Admin_transfers_an_account_only_when_the_collector_owes_nothing()
        Using d As New DataFolder(), s As New Signed(d)
            ' Tail of each Judgment tuple after the name: WhoAssigned, Judgment and OnlineID.
            Dim c As String = "', 'TESTER', 1, '" & DraraFenFixture.CompanyID & "')"
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, JD_Agreement_Name, WhoAssigned, Judgment, OnlineID) VALUES ('A1', 'Paid Up" & c & ", ('A2', 'Owes" & c & ";" &
                  "INSERT INTO Payment1 (AccountNumber, OweTotal, WhoAssigned, OnlineID) VALUES ('A1', 0, 'TESTER', '" & DraraFenFixture.CompanyID & "'), ('A2', 50, 'TESTER', '" & DraraFenFixture.CompanyID & "')")
            Dim f = s.Open(New DraraFen.FrmAdmin)
            f.lstUsers.SelectedIndex = f.lstUsers.FindString("Tester")
            Click(f.lstUsers)
            ' A2 comes first: the owing account is refused with a box and stays put. A1 then gets
            ' the confirm question, answered Yes, and moves to Limbo.
            For Each acc As String In {"A2", "A1"}
                f.lstAccess.SelectedIndex = f.lstAccess.Items.Cast(Of String).ToList().FindIndex(Function(x) x.EndsWith("#" & acc))
                Click(f.lstAccess)
                Assert.Equal(acc, f.lblAccountNumber.Text)
                f.lstTransfer.SelectedIndex = f.lstTransfer.FindString("Limbo")
                Click(f.lstTransfer)
            Next
            ' Both tables must agree on each account's collector.
            Assert.Equal("A1|Limbo|Limbo" & vbLf & "A2|TESTER|TESTER", d.Sql(DraraFenFixture.Main, "SELECT j.AccountNumber, j.WhoAssigned, p.WhoAssigned FROM Judgment j JOIN Payment1 p USING (AccountNumber) ORDER BY 1"))
            Assert.Equal(2, s.Messages.Count)
            Assert.StartsWith("You can not transfer this account since the collector owes money!", s.Messages(0))
            Assert.StartsWith("Are you sure you want to transfer this account to:  Limbo", s.Messages(1))
        End Using
    End Sub

    <Fact>
    Public Sub Admin_lists_a_user_name_longer_than_its_column()
        Using d As New DataFolder(), s As New Signed(d)
            ' A 22-character user name, longer than the list's name column.
            d.Sql(DraraFenFixture.OnlineDb, "INSERT INTO Users (UserName, OnlineID) VALUES ('Christopher Montgomery', '" & DraraFenFixture.CompanyID & "')")
            Dim f = s.Open(New DraraFen.FrmAdmin)
            ' Names are padded to a fixed width before ' 0': Tester (6 characters) gets 11 spaces,
            ' 17 in all, while the longer name is kept whole and followed directly by ' 0'.
            Assert.Contains(" Christopher Montgomery 0", f.lstUsers.Items.Cast(Of String))
            Assert.Contains(" Tester" & Space(11) & " 0", f.lstUsers.Items.Cast(Of String))
            Assert.Contains(" < Select All >", f.lstUsers.Items.Cast(Of String))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Bulk_transfers_the_oldest_worked_accounts_to_a_collector()
        Using d As New DataFolder(), s As New Signed(d)
            Dim c As String = "', 'Tester', 1, '" & DraraFenFixture.CompanyID & "')"
            ' By LastWorked, A2 was worked first, then A3, then A1.
            d.Sql(DraraFenFixture.Main, "INSERT INTO Judgment (AccountNumber, LastWorked, WhoAssigned, Judgment, OnlineID) VALUES ('A1', '2020-01-03" & c & ", ('A2', '2020-01-01" & c & ", ('A3', '2020-01-02" & c & ";" &
                  "INSERT INTO Payment1 (AccountNumber, CurrentBalance, AccountType, WhoAssigned, OnlineID) SELECT AccountNumber, 10, '1', WhoAssigned, OnlineID FROM Judgment;" &
                  "INSERT INTO Users (UserName, OnlineID) VALUES ('Tester', '" & DraraFenFixture.CompanyID & "')")
            Dim f = s.Open(New DraraFen.FrmBulk)
            f.lstMain.SelectedIndex = f.lstMain.FindString(" Tester")
            Click(f.lstMain)
            f.cmdLock.PerformClick()
            f.lstTransfer.SelectedIndex = f.lstTransfer.FindString("Limbo")
            Click(f.lstTransfer)
            ' With a count of 2, the two least recently worked accounts, A2 and A3, move to Limbo
            ' in both tables and A1 stays.
            f.txtNumber.Text = "2"
            f.cmdTransferAccounts.PerformClick()
            Assert.Equal("A1|Tester|Tester" & vbLf & "A2|Limbo|Limbo" & vbLf & "A3|Limbo|Limbo", d.Sql(DraraFenFixture.Main, "SELECT j.AccountNumber, j.WhoAssigned, p.WhoAssigned FROM Judgment j JOIN Payment1 p USING (AccountNumber) ORDER BY 1"))
            ' The one confirmation quotes the count and both collectors.
            Assert.StartsWith("Are you sure you want to transfer 2 account(s) FROM:  Tester  TO:  Limbo", Assert.Single(s.Messages))
        End Using
    End Sub

    <Fact>
    Public Sub SetResize_stores_the_scale_and_this_screen_size_in_Path()
        Using d As New DataFolder(), s As New Signed(d)
            Dim f = s.Open(New DraraFen.FrmSetResize)
            ' A TrackBar value of 150 is stored as WidthPer 1.25 with HeightPer 1, alongside the
            ' primary monitor's size.
            DirectCast(Ctl(f, "TrackBar1"), TrackBar).Value = 150
            DirectCast(Ctl(f, "cmdApply"), Button).PerformClick()
            Signed.Pump()
            Dim screen As Size = SystemInformation.PrimaryMonitorSize
            ' Path.mdb is a file of its own, read directly by its path.
            Assert.Equal("1.25|1|" & screen.Width & "|" & screen.Height, d.Sql("C:\DraraFen\Path.mdb", "SELECT WidthPer, HeightPer, WhatWidth, WhatHeight FROM Path"))
            Assert.StartsWith("Your Settings have been updated", Assert.Single(s.Messages))
        End Using
    End Sub

    ''' <summary>A user's click on a list item, as Mono's ListBox raises it.</summary>
    Friend Shared Sub Click(c As Control, Optional method As String = "OnClick")
        ' MelvaNexStart.MouseClick gets True only for OnDoubleClick; the pump then lets the
        ' handler's boxes and new screens run.
        MelvaNexStart.MouseClick(c, method = "OnDoubleClick")
        Signed.Pump()
    End Sub

    <Theory>
    <InlineData("FrmCourtSheriff", "txtListName", "Courts_Sheriffs", "lstCountyNames")>
    <InlineData("FrmGarnishees", "txtListName", "Garnishees", "lstOtherNames")>
    <InlineData("FrmOtherAddresses", "txtLastName", "OtherAddresses", "lstOtherNames")>
    Public Sub Address_book_new_save_reopen_delete_close(form As String, nameBox As String, table As String, list As String)
        Using d As New DataFolder(), s As New Signed(d)
            ' Each call makes a new instance of the named form by reflection, so closing the first
            ' screen does not affect the second.
            Dim screen = Function() s.Open(DirectCast(Activator.CreateInstance(GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen." & form)), Form))
            Dim f = screen()
            DirectCast(Ctl(f, "cmdNew"), Button).PerformClick()
            Ctl(f, nameBox).Text = "Harford"
            ' Save adds the entry to the list and writes one row that is not flagged for deletion.
            DirectCast(Ctl(f, "cmdSave"), Button).PerformClick()
            Signed.Pump()
            Assert.StartsWith("Harford ", DirectCast(Ctl(f, list), ListBox).Items(0).ToString())
            Assert.Equal("1", d.Sql(DraraFenFixture.Main, "SELECT count(*) FROM " & table & " WHERE IFNULL(NeedDelete, 0) = 0 AND OnlineID = '" & DraraFenFixture.CompanyID & "'"))
            ' The saved entry, double-clicked in the list of the screen opened again, fills the screen.
            DirectCast(Ctl(f, "cmdClose"), Button).PerformClick()
            f = screen()
            Dim lst = DirectCast(Ctl(f, list), ListBox)
            lst.SelectedIndex = 0
            ' A double-click fills the screen; a single click afterwards selects the entry for
            ' Delete.
            Click(lst, "OnDoubleClick")
            Assert.Equal("Harford", Ctl(f, nameBox).Text)
            lst.SelectedIndex = 0
            Click(lst)
            DirectCast(Ctl(f, "cmdDelete"), Button).PerformClick()
            Signed.Pump()
            Assert.Empty(lst.Items)
            ' Delete flags the row with NeedDelete and empties the list.
            Assert.Equal("1", d.Sql(DraraFenFixture.Main, "SELECT count(*) FROM " & table & " WHERE NeedDelete = 1"))
            Assert.StartsWith("Do you want to delete Harford?", Assert.Single(s.Messages))
            DirectCast(Ctl(f, "cmdClose"), Button).PerformClick()
            Signed.Pump()
            ' Close disposes the screen and shows the menu's default instance.
            Assert.True(f.IsDisposed AndAlso DraraFen.My.MyProject.Forms.FrmMenu.Visible)
        End Using
    End Sub

    <Theory>
    <InlineData("FrmGarnishees", "Garnishees", "lstOtherNames")>
    <InlineData("FrmOtherAddresses", "OtherAddresses", "lstOtherNames")>
    Public Sub Address_book_delete_of_an_entry_already_gone_ends_quietly(form As String, table As String, list As String)
        Using d As New DataFolder(), s As New Signed(d)
            ' Garnishees keeps the name in ListName, the other table in LastName.
            d.Sql(DraraFenFixture.Main, "INSERT INTO " & table & " (IdNumber, " & If(table = "Garnishees", "ListName", "LastName") & ", OnlineID) VALUES ('G1', 'Harford', '" & DraraFenFixture.CompanyID & "')")
            Dim f = s.Open(DirectCast(Activator.CreateInstance(GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen." & form)), Form))
            Dim lst = DirectCast(Ctl(f, list), ListBox)
            lst.SelectedIndex = 0
            ' Removed by another user after the list was filled.
            d.Sql(DraraFenFixture.Main, "DELETE FROM " & table)
            ' Delete still asks once, then finds nothing and writes no DranoRenRI row.
            DirectCast(Ctl(f, "cmdDelete"), Button).PerformClick()
            Signed.Pump()
            Assert.StartsWith("Do you want to delete Harford?", Assert.Single(s.Messages))
            Assert.Equal("0", d.Sql(DraraFenFixture.Main, "SELECT count(*) FROM DranoRenRI"))
        End Using
    End Sub

    <Fact>
    Public Sub Creditor_recasing_keeps_the_one_character_after_a_fixed_token()
        Using d As New DataFolder(), s As New Signed(d)
            Dim f = s.Open(New DraraFen.FrmCreditor)
            ' With chkUpLow on, leaving the box recases the text: us becomes the token US, and the
            ' 1 after it is kept.
            f.chkUpLow.Checked = True
            f.txtC_PrimaryAddress1.Text = "us 1"
            ' Raises Leave the same way the record tests' Leave helper does.
            GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.txtC_PrimaryAddress1, {EventArgs.Empty})
            Assert.Equal("US 1", f.txtC_PrimaryAddress1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Garnishee_saved_online_keeps_a_note_with_a_comma_before_true()
        Using d As New DataFolder(), s As New Signed(d)
            ' Slot 1 on its online database, where OnlineSQL quotes the check boxes' True and False.
            DirectCast(GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen.RecoveryModule").GetField("p_shoUseLO").GetValue(Nothing), Short())(1) = 0
            Dim f = s.Open(New DraraFen.FrmGarnishees)
            DirectCast(Ctl(f, "cmdNew"), Button).PerformClick()
            Ctl(f, "txtListName").Text = "Harford"
            ' The note holds ', true' and '= false', the words the True and False quoting deals
            ' with; it must come back unchanged and raise no box.
            Ctl(f, "txtNotes").Text = "Paid, true story = false"
            DirectCast(Ctl(f, "cmdSave"), Button).PerformClick()
            Signed.Pump()
            Assert.Equal("Harford|Paid, true story = false", d.Sql(DraraFenFixture.OnlineDb, "SELECT ListName, Notes FROM Garnishees"))
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData("FrmCourtSheriff", "txtCourtAddress1")>
    <InlineData("FrmGarnishees", "txtAddress1")>
    <InlineData("FrmOtherAddresses", "txtAddress1")>
    Public Sub Address_book_recasing_keeps_the_one_character_after_a_fixed_token(form As String, box As String)
        Using d As New DataFolder(), s As New Signed(d)
            Dim f = s.Open(DirectCast(Activator.CreateInstance(GetType(DraraFen.FrmMenu).Assembly.GetType("DraraFen." & form)), Form))
            ' The same recasing check runs on each address book's first address line.
            DirectCast(Ctl(f, "chkUpLow"), CheckBox).Checked = True
            Ctl(f, box).Text = "us 1"
            GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(f, box), {EventArgs.Empty})
            Assert.Equal("US 1", Ctl(f, box).Text)
        End Using
    End Sub

End Class
