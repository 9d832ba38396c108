' Reflection reaches members the forms don't expose: the private string fields of message boxes,
' the Timer fields of every open form and the FrmShutDown counter the timer tests preset.
Imports System.Reflection

''' <summary>
''' DraraFen from its start (DraraFenSession is shared with the menu tests): FrmSplashScreen is shown in the test process as the program
''' shows it, and each screen hands over to the next as the program joins them. Message boxes are
''' answered with m_Answer and their texts kept in m_Messages. Forms left open are hidden (their
''' close paths end the program), and the companions the program started are stopped by their ids.
''' </summary>
Public MustInherit Class DraraFenSession
    Implements IDisposable

    ''' <summary>
    ''' Gathers each message box's text and each exception from an event handler. Tests check that
    ''' it is empty, or that it holds an expected phrase, and join it into the failure text.
    ''' </summary>
    Protected ReadOnly m_Messages As New List(Of String)
    ''' <summary>
    ''' Every message box that CloseMessageBoxes finds is closed with this result. J4 sets it to Yes
    ''' before a button that asks for confirmation.
    ''' </summary>
    Protected m_Answer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread, so it only fires while messages are pumped: in
    ''' WaitFor's DoEvents or inside a modal box's own loop. It is enabled from construction, so
    ''' boxes shown by LogIn or PerformClick are answered without any test code.
    ''' </summary>
    Private WithEvents m_Closer As New Timer With {.Interval = 200, .Enabled = True}
    ''' <summary>
    ''' Holds the databases the program works on. Every Sql call goes through it, and Dispose frees
    ''' it last.
    ''' </summary>
    Protected ReadOnly m_Data As New DataFolder()

    ''' <summary>Exceptions thrown in the programs' event handlers (Mono would close the form).</summary>
    Private Sub KeepErrors(sender As Object, e As Threading.ThreadExceptionEventArgs)
        ' The full ToString keeps the stack trace, so a test that asserts m_Messages is empty
        ' fails with the exception's origin.
        m_Messages.Add(e.Exception.ToString())
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs once per test. It hooks the handler
    ''' before any form exists.
    ''' </summary>
    Public Sub New()
        AddHandler Application.ThreadException, AddressOf KeepErrors
        ' A new start has these as the module sets them, not as an earlier test's screens left them.
        DraraFen.RecoveryModule.p_shoAdminAdmin = 0
        DraraFen.RecoveryModule.p_strAccountNumber = ""
        ' Zeroing the stored screen sizes gives each start the module's initial state, since these
        ' shared fields outlive a test.
        DraraFen.RecoveryModule.p_dblWhatHeight = 0 : DraraFen.RecoveryModule.p_dblWhatWidth = 0 : DraraFen.RecoveryModule.p_dblHeightPer = 0 : DraraFen.RecoveryModule.p_dblWidthPer = 0
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles m_Closer.Tick
        ' Forms are picked by type name. ToList takes a copy because closing a box changes
        ' Application.OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
            ' All private string fields of the box are joined with spaces, so caption and body
            ' land in one entry. Tests therefore match with Contains or StartsWith.
            m_Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            ' Setting DialogResult on a modal form closes it, and MessageBox.Show in the program
            ' returns m_Answer.
            f.DialogResult = m_Answer
        Next
    End Sub

    ''' <summary>Pumps the message loop until found gives a value (up to 60 s).</summary>
    Protected Shared Function WaitFor(Of T)(found As Func(Of T)) As T
        ' Each pass pumps messages, then asks found. The wait ends as soon as it has something.
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Dim v As T = found()
            ' A result counts when it is not Nothing and not False. A Boolean lambda such as
            ' OpenForms.Count = 0 ends the wait on True, and a form lookup ends it on a form. For
            ' other types, Equals(False) is false, so the value is returned.
            If v IsNot Nothing AndAlso Not v.Equals(False) Then Return v
            ' 20 ms between passes keeps the loop from spinning, and the 60 000 ms check bounds
            ' the whole wait.
            Threading.Thread.Sleep(20)
        Loop Until sw.ElapsedMilliseconds > 60000
        ' The timeout lists every open form's Name followed by + if visible or - if hidden,
        ' showing which screen the program stopped at.
        Throw New TimeoutException("DraraFen did not get there in 60 s: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(x) x.Name & If(x.Visible, "+", "-"))))
    End Function

    Protected Shared Function Shown(Of F As Form)() As F
        ' Returns Nothing when no form of type F is visible. Forms the program has hidden don't
        ' count.
        Return Application.OpenForms.OfType(Of F).FirstOrDefault(Function(x) x.Visible)
    End Function

    ''' <summary>SQL on one of the data folder's databases, tried again while a companion holds it locked.</summary>
    Protected Function Sql(db As String, statement As String) As String
        ' Up to 50 tries 100 ms apart, about 5 seconds in all.
        For n = 1 To 50
            Try
                Return m_Data.Sql(db, statement)
            Catch ex As Exception When ex.Message.Contains("locked") AndAlso n < 50
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return Nothing
    End Function

    ''' <summary>The login once it takes a user name.</summary>
    Protected Shared Function LoginReady() As DraraFen.FrmLogin
        ' An enabled OK button marks the login as ready for input. Until then WaitFor keeps
        ' pumping.
        Return WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmLogin).FirstOrDefault(Function(x) x.Visible AndAlso x.cmdOk.Enabled))
    End Function

    ''' <summary>Starts DraraFen at its splash and types the user name and password into the login.</summary>
    Protected Shared Function LogIn(user As String, password As String) As DraraFen.FrmLogin
        ' The splash starts only when no login is visible. After J4's switch user or J-tests that
        ' show the splash themselves, the existing login is reused.
        If Shown(Of DraraFen.FrmLogin)() Is Nothing Then Call New DraraFen.FrmSplashScreen().Show()
        Dim f As DraraFen.FrmLogin = LoginReady()
        f.TxtUserName1.Text = user
        f.TxtPassword1.Text = password
        ' PerformClick runs the click handler at once. Screens it opens appear through the message
        ' loop, so callers follow with WaitFor.
        f.cmdOk.PerformClick()
        Return f
    End Function

    ''' <summary>Registers the company, logs the fixture's user in and gives the menu once it is shown.</summary>
    Protected Function ToMenu(Optional days As Integer = 60) As DraraFen.FrmMenu
        ' days is passed to the fixture's registration. J6 uses it to place the expiration date
        ' before or just inside the warning window.
        DraraFenFixture.Register(m_Data, days)
        LogIn("tester", "secret1")
        Return WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
    End Function

    ''' <summary>The programs started in this data folder (their working folder).</summary>
    Protected Function Companions() As IEnumerable(Of Integer)
        ' The bash loop scans /proc for processes whose working folder is m_Data.Dir and whose
        ' command line contains ".exe". It skips the test process's own id, prints each match's
        ' pid and ends with true so the exit status is always 0. ToList makes the query run once
        ' per call.
        Return DataFolder.Run("bash", "-c 'for p in /proc/[0-9]*; do [ ""$(readlink $p/cwd)"" = """ & m_Data.Dir & """ ] && grep -qa ""[.]exe"" $p/cmdline && [ ${p#/proc/} != " &
            Process.GetCurrentProcess().Id & " ] && echo ${p#/proc/}; done; true'").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList snapshots the forms, because Dispose removes them from OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Forms are hidden rather than closed. Each Timer field, public or not, is stopped
            ' before Dispose so none ticks into a disposed form.
            f.Hide()
            For Each t In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(x) x.FieldType Is GetType(Timer))
                ' The null-conditional call skips Timer fields that hold Nothing.
                CType(t.GetValue(f), Timer)?.Stop()
            Next
            f.Dispose()
        Next
        ' Companions are found after the forms are gone. A process that has already exited makes
        ' Kill throw, and that error is ignored.
        For Each id In Companions()
            Try
                Process.GetProcessById(id).Kill()
            Catch
            End Try
        Next
        ' The handler is removed first so a later test's exceptions don't land in this instance.
        ' The data folder goes last, after the programs running in it are killed.
        RemoveHandler Application.ThreadException, AddressOf KeepErrors
        m_Closer.Dispose()
        m_Data.Dispose()
    End Sub
End Class

''' <summary>
''' Each test drives a fresh start through the shared session and checks the databases with Sql.
''' </summary>
Public Class DraraFenStartTests
    Inherits DraraFenSession

    <Fact>
    Public Sub J2_LoginWithTheRightPasswordReachesTheMenuAndStartsDranoRen()
        ToMenu()
        Assert.Equal("Yes", Sql(DraraFenFixture.OnlineDb, "SELECT LoggedIn FROM Users"))
        Assert.Equal(DraraFenFixture.CompanyID, Sql("C:\DraraFen\DraraFenW.mdb", "SELECT CompanyID FROM SyncIDTable"))
        Assert.NotEmpty(Sql(DraraFenFixture.Main, "PRAGMA table_info(DBChanges1)"))
        ' The companion starts asynchronously, so the test waits until at least one process runs
        ' in the data folder.
        WaitFor(Function() Companions().Any())
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub TheFirstSignInAfterRegistrationRunsOnlyTheUpgradesThatMakeTheCompanysRowsAndReachesTheMenuWithoutAMessage()
        DraraFenFixture.Register(m_Data)
        ' A new machine has no screen size stored: the first menu hands over to FrmSetResize, whose close shows it again.
        Sql("C:\DraraFen\Path.mdb", "ALTER TABLE Path DROP COLUMN WhatHeight; ALTER TABLE Path DROP COLUMN WhatWidth; ALTER TABLE Path DROP COLUMN HeightPer; ALTER TABLE Path DROP COLUMN WidthPer;")
        ' Sign-in goes to FrmSetResize first. Apply stores the size and produces the only message,
        ' and Close hands back to the menu.
        LogIn("tester", "secret1")
        Dim resize As DraraFen.FrmSetResize = WaitFor(Function() Shown(Of DraraFen.FrmSetResize)())
        resize.cmdApply.PerformClick()
        resize.cmdClose.PerformClick()
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        ' Assert.Single fails if any other message or handler exception was recorded.
        Assert.StartsWith("Your Settings have been updated", Assert.Single(m_Messages))
        ' The shipped DBChanges1 leaves these steps unmarked: they made the company's own rows.
        Assert.Equal("POLocate02172016 RowsDone20181017 UpdateDone20150219B", Sql(DraraFenFixture.Main, "SELECT group_concat(name, ' ') FROM (SELECT name FROM pragma_table_info('DBChanges1') " &
            "WHERE name IN ('POLocate02172016', 'RowsDone20181017', 'UpdateDone20150219A', 'UpdateDone20150219B') ORDER BY name)"))
        ' Both counts are joined into one "a|b" string, so one query checks NeedEnvelopes = 1 and
        ' POELocates = 4 for this company.
        Dim company As String = " WHERE OnlineID = '" & DraraFenFixture.CompanyID & "'"
        Assert.Equal("1|4", Sql(DraraFenFixture.Main, "SELECT (SELECT COUNT(*) FROM NeedEnvelopes" & company & ") || '|' || (SELECT COUNT(*) FROM POELocates" & company & ")"))
    End Sub

    <Fact>
    Public Sub J1_FirstStartSetsUpTheTrialAndAsksForRegistrationWhichFailsWithoutLicenceCodes()
        ' No Register call here, so the splash meets an unregistered install and goes to
        ' FrmAgreement.
        Call New DraraFen.FrmSplashScreen().Show()
        Dim agreement As DraraFen.FrmAgreement = WaitFor(Function() Shown(Of DraraFen.FrmAgreement)())
        ' The trial ends 15 days after today.
        Assert.Equal(Today.AddDays(15), CDate(Sql(DraraFenFixture.Main, "SELECT ExpirationDate FROM ProgramSettings")))
        Assert.Equal("1", Sql("C:\DraraFen\Path.mdb", "SELECT ShortCutCreated FROM Path"))
        ' Every company field is filled, so the registration fails only on the licence-code draw.
        agreement.txtCompanyName.Text = "Acme Recovery"
        agreement.txtCompanyContact.Text = "Pat"
        agreement.txtCompanyAddress1.Text = "1 Main St"
        agreement.txtCompanyAddress2.Text = "Springfield, IL 62704"
        agreement.txtCompanyPhone1.Text = "555-0100"
        agreement.txtCompanyEmail.Text = "pat@acme.example"
        agreement.txtCompanyEmail1.Text = "pat@acme.example"
        ' GetCompanyID draws one of at least 1,049 LicenseCodes rows; a fresh install has none.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() agreement.cmdRegister.PerformClick())
        ' The failed registration leaves nothing behind: no CompanyID, no RPSUsers rows and Accept
        ' still disabled.
        Assert.Equal("", Sql(DraraFenFixture.Main, "SELECT CompanyID FROM ProgramSettings"))
        Assert.Equal("0", Sql(DraraFenFixture.Rps, "SELECT COUNT(*) FROM RPSUsers"))
        Assert.False(agreement.cmdAccept.Enabled)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPassword()
        DraraFenFixture.Register(m_Data)
        ' LogIn returns the login form, so the test can check that it stays open.
        Dim f As DraraFen.FrmLogin = LogIn("tester", "wrong")
        Assert.Contains(m_Messages, Function(m) m.Contains("Password Is Invalid!"))
        ' After the refusal the login remains visible and usable for another try.
        Assert.True(f.Visible AndAlso f.cmdOk.Enabled)
        Assert.Null(Shown(Of DraraFen.FrmMenu)())
        Assert.Equal("No", Sql(DraraFenFixture.OnlineDb, "SELECT LoggedIn FROM Users"))
    End Sub

    <Theory>
    <InlineData(-1)>
    <InlineData(5)>
    Public Sub J6_TheMenuLocksPastTheExpirationDateAndWarnsWithinSixDays(days As Integer)
        ' days = -1 puts the expiration in the past, and days = 5 falls within the six-day
        ' warning.
        Dim menu As DraraFen.FrmMenu = ToMenu(days)
        ' The expired message must appear exactly when days < 0.
        Assert.Equal(days < 0, m_Messages.Any(Function(m) m.Contains("Software license expired")))
        Assert.Equal(days >= 0, menu.CmdToDoList.Enabled)
        ' For 5 the label shows "in just 5 days". For -1 it must be hidden or say otherwise.
        Assert.Equal(days >= 0, menu.lblLicense.Visible AndAlso menu.lblLicense.Text.Contains("in just 5 days"))
    End Sub

    ''' <summary>The hidden controller FrmShutDown with one of its timers made to tick now.</summary>
    Private Shared Function Tick(timer As Func(Of DraraFen.FrmShutDown, Timer)) As DraraFen.FrmShutDown
        ' Single throws unless exactly one FrmShutDown exists.
        Dim c As DraraFen.FrmShutDown = Application.OpenForms.OfType(Of DraraFen.FrmShutDown).Single()
        ' Shortening the interval to 50 ms makes the timer fire on the next pumps. The controller
        ' is returned so a test can preset its state before that.
        timer(c).Interval = 50
        Return c
    End Function

    <Fact>
    Public Sub J3_TheControllerSignsTheUserInLogsOutStaleUsersAndRestartsAStaleDranoRen()
        ToMenu()
        Dim db As String = DraraFenFixture.OnlineDb
        ' CurrentSigned is cleared so TimerUser's sign-in can be seen. 'Gone' is a logged-in user
        ' with an old sign-out time who holds a Judgment row.
        Sql(db, "UPDATE Users SET CurrentSigned = NULL; INSERT INTO Users (UserName, OnlineID, LoggedIn, SignOutTime) VALUES ('Gone', '" & DraraFenFixture.CompanyID & "', 'Yes', '2020-01-01 00:00:00');" &
            "INSERT INTO Judgment (AccountNumber, OnlineID, WhoOpened) VALUES ('A1', '" & DraraFenFixture.CompanyID & "', 'Gone');")
        Tick(Function(x) x.TimerUser)
        Tick(Function(x) x.TimerUsersLogged)
        ' The wait needs both effects: Tester signed again, and Gone logged out.
        WaitFor(Function() Sql(db, "SELECT CurrentSigned FROM Users WHERE UserName = 'Tester'") > "" AndAlso Sql(db, "SELECT LoggedIn FROM Users WHERE UserName = 'Gone'") = "No")
        ' Logging Gone out also cleared the Judgment row Gone held.
        Assert.Equal("", Sql(db, "SELECT WhoOpened FROM Judgment"))
        ' DranoRen last synced 10 minutes ago: from its 13th tick the sync timer starts it again.
        Dim first As List(Of Integer) = WaitFor(Function() If(Companions().Any(), Companions().ToList(), Nothing))
        Sql("C:\DraraFen\DraraFenW.mdb", "UPDATE SyncIDTable SET SyncTime = '" & Now.AddMinutes(-10).ToString("yyyy-MM-dd HH:mm:ss") & "'")
        Dim c As DraraFen.FrmShutDown = Tick(Function(x) x.TimerSync)
        ' Presetting the private counter to 12 makes the coming tick the 13th.
        c.GetType().GetField("m_shoAldenia", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(c, 12S)
        ' Success needs a process id that was not in the first list.
        WaitFor(Function() Companions().Any(Function(id) Not first.Contains(id)))
    End Sub

    <Fact>
    Public Sub J4_SwitchUserSignsOutAndClearsTheLocksThenExitSignsOutAndClosesEveryScreen()
        Dim menu As DraraFen.FrmMenu = ToMenu()
        Dim db As String = DraraFenFixture.OnlineDb
        ' A Creditors row held by Tester must be released by switch user.
        Sql(db, "INSERT INTO Creditors (OnlineID, WhoOpened) VALUES ('" & DraraFenFixture.CompanyID & "', 'Tester');")
        ' Yes answers the switch-user confirmation.
        m_Answer = DialogResult.Yes
        menu.CmdReLog.PerformClick()
        LoginReady()
        Assert.Equal("No", Sql(db, "SELECT LoggedIn FROM Users"))
        ' "|1" means an empty SyncID with ReLog set to 1.
        Assert.Equal("|1", Sql("C:\DraraFen\DraraFenW.mdb", "SELECT SyncID || '|' || ReLog FROM SyncIDTable"))
        Assert.Equal("", Sql(db, "SELECT WhoOpened FROM Creditors"))
        LogIn("tester", "secret1")
        menu = WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        Assert.Equal("Yes", Sql(db, "SELECT LoggedIn FROM Users"))
        menu.CmdExit.PerformClick()
        ' The Boolean wait ends only when every form, hidden ones included, is closed.
        WaitFor(Function() Application.OpenForms.Count = 0)
        Assert.Equal("No", Sql(db, "SELECT LoggedIn FROM Users"))
    End Sub

    <Fact>
    Public Sub J5_TheMenuHandsOverToMelvaNexAndTakesOverWhenItHandsBack()
        Dim menu As DraraFen.FrmMenu = ToMenu()
        Dim w As String = "C:\DraraFen\DraraFenW.mdb"
        ' FromApps.StillHere is set to the current time before the hand-over is asked for.
        Sql(w, "UPDATE FromApps SET StillHere = '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'")
        menu.TabControl1.SelectedTab = menu.TabAdmin1
        menu.cmdStats.PerformClick()
        ' The menu hides as soon as it hands over. Any recorded message explains a failure.
        Assert.False(menu.Visible, String.Join(vbLf, m_Messages))
        ' The user id is handed over upper-cased, with the company's id.
        Assert.Equal("TESTER|" & DraraFenFixture.CompanyID, Sql(w, "SELECT pw_strUserID1s || '|' || pw_strOnlineID1s FROM ToApps"))
        ' Each permission table holds one row, so the cross join gives one line: general admin 1
        ' and ToTo in all three.
        Assert.Equal("1|ToTo|ToTo|ToTo", Sql(w, "SELECT p1.pw_shoAdminGen1s || '|' || p1.ToFrom || '|' || p2.ToFrom || '|' || p3.ToFrom FROM ToFromAppsPermissions1 p1, ToFromAppsPermissions2 p2, ToFromAppsPermissions3 p3"))
        ' MelvaNex reads the hand-over and clears the permission tables' marks.
        WaitFor(Function() Sql(w, "SELECT ToFrom FROM ToFromAppsPermissions3") = "")
        ' The companion's command line in /proc shows it is MelvaNex.
        Assert.Contains(Companions(), Function(id) File.ReadAllText("/proc/" & id & "/cmdline").Contains("MelvaNex.exe"))
        ' Its statistics menu hands back as it does when closed (FrmStatsMenu).
        Sql(w, "UPDATE FromApps SET pw_strFromScreen = 'StatsMenu', SendHome = '1', NeedPermissions = '0'")
        ' The menu shows again once it reads the hand-back rows, and it resets SendHome to 0.
        WaitFor(Function() menu.Visible)
        Assert.Equal("0", Sql(w, "SELECT SendHome FROM FromApps"))
    End Sub

    <Theory>
    <InlineData("False")>
    <InlineData("True")>
    Public Sub AnotherCompanySlotSignsInOnlyWhileItsRPSUsersRowIsActive(active As String)
        ' The id of a second company whose user signs in beside Tester.
        Const other As String = "TOTHERCOAAAAAAAAAAAAAA0002"
        DraraFenFixture.Register(m_Data)
        ' The other company signs in with this version too, whose sign-in marks its RPSUsers row creditorsnewstructure.
        Sql(DraraFenFixture.Rps, "UPDATE RPSUsers SET OnlineID2 = '" & other & "', OnlineName2 = 'Other Co', RPdb2 = '1';" &
            "INSERT INTO RPSUsers (CompanyID, OnlineID, ActiveCustomer, creditorsnewstructure) VALUES ('" & other & "', '" & other & "', '" & active & "', 'True');")
        ' Helper is stored capitalised with password Secret2 but typed in lower case. The active
        ' case expects the match to ignore case.
        Sql(DraraFenFixture.OnlineDb, "INSERT INTO Users (UserName, UserPassword, OnlineID, LoggedIn) VALUES ('Helper', 'Secret2', '" & other & "', 'No');")
        ' The splash is started here so the second slot can be filled before LogIn, which then
        ' reuses the visible login.
        Call New DraraFen.FrmSplashScreen().Show()
        Dim f As DraraFen.FrmLogin = LoginReady()
        ' The second slot shows because RPSUsers lists a second company, labelled with
        ' OnlineName2.
        Assert.True(f.TxtUserName2.Visible AndAlso f.LblCompany2.Text = "Other Co")
        f.TxtUserName2.Text = "helper"
        f.TxtPassword2.Text = "secret2"
        LogIn("tester", "secret1")
        ' An inactive row refuses the whole sign-in and disables the second slot. An active one
        ' signs Helper in as well.
        If active = "False" Then
            Assert.Contains(m_Messages, Function(m) m.Contains("Other Co no longer has a valid online database!"))
            Assert.False(f.TxtUserName2.Enabled)
            Assert.Null(Shown(Of DraraFen.FrmMenu)())
        Else
            WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
            Assert.Equal("Yes", Sql(DraraFenFixture.OnlineDb, "SELECT LoggedIn FROM Users WHERE UserName = 'Helper'"))
        End If
    End Sub
    <Fact>
    Public Sub ASignInToADatabaseWithoutTheMainStructureMarkerAddsTheColumnsItsTablesLack()
        DraraFenFixture.Register(m_Data)
        ' Dropping the marker column makes the structure step run at sign-in. MotionDate4 is the
        ' column it must put back.
        Sql(DraraFenFixture.Main, "ALTER TABLE DBChanges1 DROP COLUMN MainStructure20110607; ALTER TABLE Motions DROP COLUMN MotionDate4;")
        ' Motions is listed in RPTablesW so the structure step covers that table.
        Sql("C:\DraraFen\DraraFenO.mdb", "INSERT INTO RPTablesW (TableName) VALUES ('Motions')")
        LogIn("tester", "secret1")
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        ' Both MotionDate4 and the marker are back, each counted once.
        Assert.Equal("1|1", Sql(DraraFenFixture.Main, "SELECT (SELECT COUNT(*) FROM pragma_table_info('Motions') WHERE name = 'MotionDate4') || '|' || (SELECT COUNT(*) FROM pragma_table_info('DBChanges1') WHERE name = 'MainStructure20110607')"))
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub ASignInToADatabaseWithoutTheDuplicateMarkerRemovesRowsRepeatedInEveryField()
        DraraFenFixture.Register(m_Data)
        ' The doubled quote in O'Neil-1 puts a quote inside the key the duplicate step compares.
        Dim id As String = "'O''Neil-1', '7', '" & DraraFenFixture.CompanyID & "'"
        Dim paid As String = "(" & id & ", '2024-03-05 00:00:00', 100, 0, 0, 0, 0, 0, '5', 'IL', 'Judgment')"
        ' Dropping CheckDupsM11272016 makes the step run. The data has two identical index rows
        ' and three identical payments for one account.
        Sql(DraraFenFixture.Main, "ALTER TABLE DBChanges1 DROP COLUMN CheckDupsM11272016; INSERT INTO DebtorIndex (AccountNumber, IDNumber, OnlineID) VALUES (" & id & "), (" & id & ");" &
            "INSERT INTO Judgment (AccountNumber, OnlineID) VALUES ('O''Neil-1', '" & DraraFenFixture.CompanyID & "');" &
            "INSERT INTO Payment2 (AccountNumber, IDNumber, OnlineID, PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees, OJC_Fees, Court_Costs, Apr, StateName, AccountType) VALUES " & paid & ", " & paid & ", " & paid & ";")
        LogIn("tester", "secret1")
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        ' One index row is kept; of three equal payments two stay and the account is marked for review.
        Assert.Equal("1|2|Review All Payments Screen for Poss Duplicate Payments|1", Sql(DraraFenFixture.Main, "SELECT (SELECT COUNT(*) FROM DebtorIndex) || '|' || (SELECT COUNT(*) FROM Payment2) || '|' || " &
            "(SELECT ifnull(ReviewDescription10, '') FROM Judgment) || '|' || (SELECT COUNT(*) FROM pragma_table_info('DBChanges1') WHERE name = 'CheckDupsM11272016')"))
        ' The clean-up must finish without any message box or handler exception.
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub OneOfTheSixListedCompaniesHasOnlyItsOwnSearchDatesClearedAtSignIn()
        ' own becomes this install's company. first owns the other SearchDates row, which must
        ' survive.
        Const first As String = "J212086A28A20115A22A34X61QD70Q8NSK", own As String = "H2120412A11A20178A37A1GZC12RP9EZB4"
        DraraFenFixture.Register(m_Data)
        ' Both marker columns are dropped so the sign-in runs those steps again. Row 1 belongs to
        ' first and row 2 to own.
        Sql(DraraFenFixture.Main, "UPDATE ProgramSettings SET CompanyID = '" & own & "'; UPDATE CompanyInfo SET OnlineID = '" & own & "'; ALTER TABLE DBChanges1 DROP COLUMN SearchDates20170105; ALTER TABLE DBChanges1 DROP COLUMN UpdateDone20190214A;" &
            "INSERT INTO SearchDates (RecordID, OnlineID) VALUES ('1', '" & first & "'), ('2', '" & own & "');")
        ' The RPSUsers and Users rows move to own as well, so the sign-in succeeds under that id.
        Sql(DraraFenFixture.Rps, "UPDATE RPSUsers SET CompanyID = '" & own & "', OnlineID = '" & own & "'")
        Sql(DraraFenFixture.OnlineDb, "UPDATE Users SET OnlineID = '" & own & "'")
        LogIn("tester", "secret1")
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        ' Only row 1 is left: own's search dates are gone, first's stay.
        Assert.Equal("1", Sql(DraraFenFixture.Main, "SELECT group_concat(RecordID) FROM SearchDates"))
    End Sub

    <Fact>
    Public Sub FromItsThirteenthTickTheSyncTimerCarriesOnWhenSyncIDTableHasNoRow()
        ToMenu()
        ' SyncIDTable is emptied so the 13th tick meets no row.
        Sql("C:\DraraFen\DraraFenW.mdb", "DELETE FROM SyncIDTable")
        Dim c As DraraFen.FrmShutDown = Tick(Function(x) x.TimerSync)
        c.GetType().GetField("m_shoAldenia", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(c, 12S)
        ' The wait ends when TimerSync.Interval reads 6000 rather than Tick's 50, or when a
        ' message or handler exception is recorded.
        WaitFor(Function() c.TimerSync.Interval = 6000 OrElse m_Messages.Count > 0)
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
        ' The timer stays enabled after the empty-table tick.
        Assert.True(c.TimerSync.Enabled)
    End Sub
End Class
