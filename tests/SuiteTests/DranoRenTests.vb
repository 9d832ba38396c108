Imports Mono.Data.Sqlite

''' <summary>
''' A DranoRen run as DraraFen starts it: mono DranoRen.exe in a prepared data folder whose
''' SyncIDTable names company TEST1 and online slot 1; rpssystem.mdb lists TEST1 and a second user TEST2
''' of the same online database, reached through OnlineDBInfo (sqloledb.map → online/company1.db and
''' company1h.db). frmStartUp's close runs End, so the program runs as a process; the database
''' checks use Mono.Data.Sqlite with a busy timeout, as the program holds its own locks meanwhile.
''' </summary>
Public MustInherit Class DranoRenRun
    Implements IDisposable

    Public Const W As String = "C:\DraraFen\DraraFenW.mdb"
    Public Const Main As String = "C:\DraraFen\DraraFenData.mdb"
    Public Const MainH As String = "C:\DraraFen\DraraFenH.mdb"
    Public Const Online As String = "online/company1.db"
    Public Const OnlineH As String = "online/company1h.db"
    Public Const Rps As String = "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb"

    Public ReadOnly D As New DataFolder()
    Public Proc As Process
    Public Ended As Boolean
    Public RPShutDownStarted As Boolean

    ''' <summary>Runs SQL on a database of the folder; rows come back as "a|b" lines.</summary>
    Public Function Q(db As String, sql As String) As String
        Using c As New SqliteConnection("Data Source=" & Path.Combine(D.Dir, db) & ";Default Timeout=20")
            c.Open()
            Using cmd As SqliteCommand = c.CreateCommand()
                cmd.CommandText = sql
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Dim rows As New List(Of String)
                    Do
                        While r.Read()
                            rows.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.IsDBNull(i), "", CStr(r.GetValue(i))))))
                        End While
                    Loop While r.NextResult()
                    Return String.Join(vbLf, rows)
                End Using
            End Using
        End Using
    End Function

    Protected Shared Function Iso(t As Date) As String
        Return t.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>The company's sync settings as DraraFen's login leaves them, its registration, the online databases.</summary>
    Protected Sub Configure(strDB1Date As String, intShowSync As Integer)
        Dim strJet As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
        Q(W, "UPDATE SyncIDTable SET CompanyID = 'TEST1', SyncID = 'S1', MainPath = '" & strJet & Main & ";Jet OLEDB:Database Password=x;', " &
          "pw_strDraraFenPathH = '" & strJet & MainH & ";Jet OLEDB:Database Password=x;', OnlineID1 = 'TEST1', OnlineID2 = '', OnlineID3 = '', " &
          "OnlineID4 = '', OnlineID5 = '', RPTime = '" & Iso(Now) & "', ShowSync = " & intShowSync & ", ReLog = 0;")
        Q(Main, "UPDATE ProgramSettings SET DB1Date = '" & strDB1Date & "', DB2Date = '" & Iso(Today) & "', DB3Date = '" & Iso(Today) &
          "', DB4Date = '" & Iso(Today) & "', DB5Date = '" & Iso(Today) & "';")
        ' ConnectString1 points nowhere: OnlineDBInfo (RPdb1) overrides it. Slot 2 is registered but left
        ' blank in SyncIDTable, which switches it off (its server does not exist).
        Dim strSql As String = "Provider=sqloledb;Data Source=server.example;User ID=u;Password=p;Initial Catalog="
        Q(Rps, "INSERT INTO RPSUsers (CompanyID, OnlineID, OnlineID2, RPdb1, RPdb2, ConnectString1) VALUES ('TEST1', 'TEST1', 'TEST9', 'DB1', 'DB2', '" & strSql & "nowhere;');" &
          "INSERT INTO RPSUsers (CompanyID, OnlineID, RPdb1) VALUES ('TEST2', 'TEST1', 'DB1');" &
          "INSERT INTO OnlineDBInfo (OnlineDBName, DBConnection, DBConnectionH) VALUES ('DB1', '" & strSql & "company1;', '" & strSql & "company1h;'), ('DB2', '" & strSql & "missing;', '');")
        File.Copy(Path.Combine(D.Dir, "online/template.db"), Path.Combine(D.Dir, Online))
        File.Copy(Path.Combine(D.Dir, MainH), Path.Combine(D.Dir, OnlineH))
        File.AppendAllText(Path.Combine(D.Dir, "sqloledb.map"), "server.example/company1=" & Online & vbLf & "server.example/company1h=" & OnlineH & vbLf)
    End Sub

    Protected Sub Start()
        Proc = Process.Start(New ProcessStartInfo("mono", "DranoRen.exe") With {.WorkingDirectory = D.Dir, .UseShellExecute = False})
    End Sub

    Protected Shared Function WaitFor(cond As Func(Of Boolean), intSeconds As Integer) As Boolean
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do
            If cond() Then Return True
            Threading.Thread.Sleep(500)
        Loop While sw.Elapsed.TotalSeconds < intSeconds
        Return cond()
    End Function

    ''' <summary>Two heartbeats: the first count pass (between them) found no delete or wipe rows waiting, so
    ''' rows queued after it are taken up at once, as DraraFen queues them while DranoRen runs.</summary>
    Protected Sub WaitForCountPass()
        Dim strLast As String = Q(W, "SELECT SyncTime FROM SyncIDTable;"), intBeats As Integer = 0
        WaitFor(Function()
                    Dim s As String = Q(W, "SELECT SyncTime FROM SyncIDTable;")
                    If s <> strLast Then intBeats += 1 : strLast = s
                    Return intBeats >= 2
                End Function, 30)
    End Sub

    ''' <summary>Waits for DranoRen to end, then looks for an RPShutDown.exe started in this folder and ends it.</summary>
    Protected Sub WaitForEnd()
        Ended = Proc.WaitForExit(20000)
        For Each strPid As String In Directory.GetDirectories("/proc").Select(Function(p) Path.GetFileName(p)).Where(Function(p) p.All(AddressOf Char.IsDigit))
            Try
                If File.ReadAllText("/proc/" & strPid & "/cmdline").Contains("RPShutDown.exe") AndAlso
                   DataFolder.Run("readlink", "/proc/" & strPid & "/cwd").Trim() = D.Dir Then
                    RPShutDownStarted = True
                    Process.GetProcessById(CInt(strPid)).Kill()
                End If
            Catch
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Proc IsNot Nothing AndAlso Not Proc.HasExited Then Proc.Kill()
        D.Dispose()
    End Sub
End Class

''' <summary>
''' One run for jobs J1-J6 and J8: changed records queued on both sides, claims left in the delete queue,
''' then (after the first count pass, as DraraFen queues them while DranoRen runs) a deleted account on
''' each side and a preference wipe; once all is done, the stop command (blank SyncID).
''' </summary>
Public Class SyncRun
    Inherits DranoRenRun
    Public SyncTime As String, TotalSyncDown As String, TotalSyncUp As String, Done As Boolean
    Public ReadOnly Started As Date = Now

    Public Sub New()
        Try
            Configure(Iso(Today), 0)
            Dim strUtcNow As String = Iso(Date.UtcNow)
            Q(Online, "INSERT INTO Debtors (IDNumber, OnlineID, D_Mailname, WhoOpened, RecordStamp) VALUES ('D1', 'TEST1', 'Down O''Smith', 'someone', '" & Iso(Now) & "');" &
              "INSERT INTO DranoRenRI (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('D1', 'Debtors', 'TEST1', 'TEST1');" &
              "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor, Tagged, TagTime) VALUES ('X1', 'TEST1', 'TEST2', 'OLD', '" & Iso(Date.UtcNow.AddMinutes(-10)) & "'), " &
              "('X2', 'TEST1', 'TEST2', 'FRESH', '" & strUtcNow & "'), ('X3', 'TEST1', 'TEST2', 'NOTIME', NULL);" &
              "INSERT INTO DranoRenRI2 (RecordID, WhichTable, OnlineID, WhoFor, Tagged, TagTime) VALUES ('Z1', 'Payment2', 'TEST1', 'TEST1', 'OTHER', '" & strUtcNow & "');")
            Q(Main, "INSERT INTO Debtors (IDNumber, OnlineID, D_Mailname, RecordStamp) VALUES ('D1', 'TEST1', 'Old name', '" & Iso(Now.AddDays(-1)) & "'), ('D2', 'TEST1', 'Up Jones', '" & Iso(Now) & "');" &
              "INSERT INTO DranoRenRI (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('D2', 'Debtors', 'TEST1', 'TEST1');")
            ' A Judgment row changed on each side, the local Judgment as the sign-in's upgrade leaves it (FrmLogin.UpdateMainData10.vb).
            Q(Main, "ALTER TABLE Judgment DROP COLUMN PercentPrincipal2; ALTER TABLE Judgment DROP COLUMN PercentCreditorFees2; ALTER TABLE Judgment DROP COLUMN PercentCourtCosts2;" &
              "INSERT INTO Judgment (AccountNumber, OnlineID, Amount) VALUES ('J1', 'TEST1', 2500);" &
              "INSERT INTO Judgment (AccountNumber, OnlineID, Amount, Remarks) VALUES ('J2', 'TEST1', 1650, 'changed here');" &
              "INSERT INTO DranoRenRI (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('J2', 'Judgment', 'TEST1', 'TEST1');")
            Q(Online, "INSERT INTO Judgment (AccountNumber, OnlineID, Amount, Remarks) VALUES ('J1', 'TEST1', 2750, 'changed online');" &
              "INSERT INTO Judgment (AccountNumber, OnlineID, Amount) VALUES ('J2', 'TEST1', 1500);" &
              "INSERT INTO DranoRenRI (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('J1', 'Judgment', 'TEST1', 'TEST1');")
            Start()

            WaitForCountPass()
            For Each strDb As String In {Main, Online}
                Q(strDb, "INSERT INTO DranoRenA (AccountNumber, OnlineID) VALUES ('A1', 'TEST1'), ('A2', 'TEST1'), ('A4', 'TEST1');" &
                  "INSERT INTO Payment1 (AccountNumber, OnlineID) VALUES ('A1', 'TEST1'), ('A2', 'TEST1'), ('A4', 'TEST1');")
            Next
            Q(MainH, "INSERT INTO ReviewsRemarks (AccountNumber, OnlineID, RecordID) VALUES ('A1', 'TEST1', 'R1');")
            Q(Online, "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor) VALUES ('A1', 'TEST1', 'TEST1');" &
              "INSERT INTO DranoRenWipe (OnlineID, WhoFor) VALUES ('TEST1', 'TEST1');" &
              "INSERT INTO Status (StatusName, OnlineID) VALUES ('from online', 'TEST1');")
            Q(Main, "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor) VALUES ('A2', 'TEST1', 'TEST1');" &
              "INSERT INTO Status (StatusName, OnlineID) VALUES ('local only', 'TEST1');")

            Done = WaitFor(Function() Q(Online, "SELECT COUNT(*) FROM DranoRenWipe; SELECT COUNT(*) FROM DranoRenDeleteA WHERE WhoFor = 'TEST1'; " &
                                                "SELECT COUNT(*) FROM DranoRenRI WHERE WhoFor = 'TEST1';") = "0" & vbLf & "0" & vbLf & "0" AndAlso
                                      Q(Main, "SELECT COUNT(*) FROM DranoRenDeleteA; SELECT COUNT(*) FROM DranoRenRI;") = "0" & vbLf & "0" AndAlso
                                      Q(W, "SELECT TotalSyncDown, TotalSyncUp FROM SyncIDTable;") = "1|0", 60)
            Dim strRow() As String = Q(W, "SELECT SyncTime, TotalSyncDown, TotalSyncUp FROM SyncIDTable;").Split("|"c)
            SyncTime = strRow(0) : TotalSyncDown = strRow(1) : TotalSyncUp = strRow(2)
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenSyncTests
    Implements IClassFixture(Of SyncRun)
    Private ReadOnly r As SyncRun

    Public Sub New(run As SyncRun)
        r = run
    End Sub

    ''' <summary>J1: the company's row in SyncIDTable, its RPSUsers row (slot 1 through OnlineDBInfo, not the
    ''' dead ConnectString1; slot 2 off as SyncIDTable leaves it blank) and the other users of slot 1.</summary>
    <Fact>
    Public Sub StartUpTakesCompanyOnlineDatabaseAndOtherUsersFromRegistration()
        Assert.True(r.Done, "the queued work was not done within 60 s")
        Assert.Equal("", r.Q(DranoRenRun.Online, "SELECT RecordID FROM DranoRenRI WHERE WhoFor = 'TEST1';"))
        Assert.Equal("D2|TEST2", r.Q(DranoRenRun.Online, "SELECT RecordID, WhoFor FROM DranoRenRI WHERE WhichTable = 'Debtors';"))
    End Sub

    ''' <summary>J2 and the stop command: each heartbeat writes SyncTime and the counts; a blank SyncID ends the program.</summary>
    <Fact>
    Public Sub HeartbeatWritesStatusAndBlankSyncIDStopsTheProgram()
        Assert.InRange(CDate(r.SyncTime), r.Started.AddSeconds(-1), Now)
        Assert.Equal("0", r.TotalSyncUp)
        Assert.True(r.Ended, "DranoRen did not stop within 20 s of SyncID = ''")
    End Sub

    ''' <summary>J3: claims older than 4 minutes are released, fresh ones kept (and stamped RealTime), a tag
    ''' without TagTime is cleared; only rows for this company are counted (Z1, claimed by another SyncID).</summary>
    <Fact>
    Public Sub HousekeepingReleasesStaleClaimsAndCountsRowsForThisCompany()
        Assert.Equal("X1||0" & vbLf & "X2|FRESH|1" & vbLf & "X3||0",
                     r.Q(DranoRenRun.Online, "SELECT AccountNumber, Tagged, TagTime IS NOT NULL AND RealTime IS NOT NULL FROM DranoRenDeleteA WHERE AccountNumber LIKE 'X%' ORDER BY 1;"))
        Assert.Equal("1", r.TotalSyncDown)
    End Sub

    ''' <summary>J4: an account deleted online (A1) goes from the local tables (ReviewsRemarks in the H
    ''' database); one deleted here (A2) goes online and is queued for the other user; A4 stays.</summary>
    <Fact>
    Public Sub DeletedAccountsLeaveBothSidesAndAreQueuedForOtherUsers()
        Assert.Equal("A4", r.Q(DranoRenRun.Main, "SELECT AccountNumber FROM DranoRenA;"))
        Assert.Equal("A2" & vbLf & "A4", r.Q(DranoRenRun.Main, "SELECT AccountNumber FROM Payment1 ORDER BY 1;"))
        Assert.Equal("", r.Q(DranoRenRun.MainH, "SELECT AccountNumber FROM ReviewsRemarks;"))
        Assert.Equal("A4", r.Q(DranoRenRun.Online, "SELECT AccountNumber FROM DranoRenA;"))
        Assert.Equal("A1" & vbLf & "A4", r.Q(DranoRenRun.Online, "SELECT AccountNumber FROM Payment1 ORDER BY 1;"))
        Assert.Equal("A2|TEST2", r.Q(DranoRenRun.Online, "SELECT DISTINCT AccountNumber, WhoFor FROM DranoRenDeleteA WHERE AccountNumber LIKE 'A%';"))
    End Sub

    ''' <summary>J5: a wipe request replaces the company's preference rows with the online ones.</summary>
    <Fact>
    Public Sub PreferenceWipeReloadsTablesFromOnline()
        Assert.Equal("from online", r.Q(DranoRenRun.Main, "SELECT StatusName FROM Status;"))
        Assert.Equal("0", r.Q(DranoRenRun.Online, "SELECT COUNT(*) FROM DranoRenWipe;"))
    End Sub

    ''' <summary>J6: a record queued online comes down over the older local copy (the queued side wins;
    ''' WhoOpened is not carried); one queued here goes up and is queued for the other user only.</summary>
    <Fact>
    Public Sub ChangedRecordsTravelBothWays()
        Assert.Equal("Down O'Smith|", r.Q(DranoRenRun.Main, "SELECT D_Mailname, IFNULL(WhoOpened, '') FROM Debtors WHERE IDNumber = 'D1';"))
        Assert.Equal("Up Jones", r.Q(DranoRenRun.Online, "SELECT D_Mailname FROM Debtors WHERE IDNumber = 'D2';"))
        Assert.Equal("0", r.Q(DranoRenRun.Main, "SELECT COUNT(*) FROM DranoRenRI;"))
        Assert.Equal("D2|TEST2", r.Q(DranoRenRun.Online, "SELECT RecordID, WhoFor FROM DranoRenRI WHERE WhichTable = 'Debtors';"))
    End Sub

    ''' <summary>J6 for Judgment after a sign-in: the whole row travels each way, Amount through
    ''' RPJudgment and Remarks through RPJudgment1, and the one going up is queued for the other user.</summary>
    <Fact>
    Public Sub JudgmentTravelsWholeBothWaysAfterTheSignInUpgrade()
        Assert.Equal("2750|changed online", r.Q(DranoRenRun.Main, "SELECT CAST(Amount AS INTEGER), Remarks FROM Judgment WHERE AccountNumber = 'J1';"))
        Assert.Equal("1650|changed here", r.Q(DranoRenRun.Online, "SELECT CAST(Amount AS INTEGER), Remarks FROM Judgment WHERE AccountNumber = 'J2';"))
        Assert.Equal("J2|TEST2", r.Q(DranoRenRun.Online, "SELECT RecordID, WhoFor FROM DranoRenRI WHERE WhichTable = 'Judgment';"))
    End Sub

    ''' <summary>J8: the normal close (blank SyncID) starts RPShutDown.exe in the data folder.</summary>
    <Fact>
    Public Sub NormalCloseStartsRPShutDown()
        Assert.True(r.RPShutDownStarted)
    End Sub

    ''' <summary>An account deleted here (A2) is queued once for the other user, not once per sub-table.</summary>
    <Fact>
    Public Sub DeletedAccountIsQueuedOnceForEachOtherUser()
        Assert.True(r.Done, "the queued work was not done within 60 s")
        Assert.Equal("A2|TEST2|1", r.Q(DranoRenRun.Online, "SELECT AccountNumber, WhoFor, COUNT(*) FROM DranoRenDeleteA WHERE AccountNumber LIKE 'A%' GROUP BY 1, 2;"))
    End Sub
End Class

''' <summary>
''' One run for J7 and the window/relog commands: slot 1's daily check is due (DB1Date yesterday), the
''' window is asked for (ShowSync), and once the check is done DraraFen's relog request (ReLog) ends it.
''' </summary>
Public Class CheckRun
    Inherits DranoRenRun
    Public CheckDone As Boolean, ShowSyncCleared As Boolean

    Public Sub New()
        Try
            Configure(Iso(Today.AddDays(-1)), 1)
            Dim strOld As String = Iso(Now.AddDays(-1))
            Q(Online, "INSERT INTO Payment2 (RecordID, OnlineID, StateName, RecordStamp) VALUES ('P7', 'TEST1', 'newer', '" & Iso(Now) & "'), " &
              "('P8', 'TEST1', 'same', '" & strOld & "'), ('P9', 'TEST1', 'online only', '" & Iso(Now) & "'), ('P10', 'TEST1', 'unstamped', NULL);")
            Q(Main, "INSERT INTO Payment2 (RecordID, OnlineID, StateName, RecordStamp) VALUES ('P7', 'TEST1', 'older', '" & strOld & "'), " &
              "('P8', 'TEST1', 'same', '" & strOld & "'), ('P10', 'TEST1', 'stamped', '" & strOld & "');")
            Start()
            ShowSyncCleared = WaitFor(Function() Q(W, "SELECT ShowSync + 0 FROM SyncIDTable;") = "0", 20)
            CheckDone = WaitFor(Function() Q(Main, "SELECT substr(DB1Date, 1, 10) FROM ProgramSettings;") = Today.ToString("yyyy-MM-dd"), 40)
            Q(W, "UPDATE SyncIDTable SET ReLog = 1;")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenCheckTests
    Implements IClassFixture(Of CheckRun)
    Private ReadOnly r As CheckRun

    Public Sub New(run As CheckRun)
        r = run
    End Sub

    ''' <summary>J7: records missing here (P9), older here (P7) or unstamped online (P10, stamped now) are
    ''' queued online for download; an equal stamp (P8) is not; DB1Date becomes today.</summary>
    <Fact>
    Public Sub DailyCheckQueuesMissingAndOlderRecords()
        Assert.True(r.CheckDone, "DB1Date was not set to today within 40 s")
        Assert.Equal("P10" & vbLf & "P7" & vbLf & "P9",
                     r.Q(DranoRenRun.Online, "SELECT RecordID FROM DranoRenRI WHERE WhoFor = 'TEST1' AND OnlineID = 'TEST1' AND WhichTable = 'Payment2' ORDER BY 1;"))
        Assert.Equal("1", r.Q(DranoRenRun.Online, "SELECT RecordStamp IS NOT NULL FROM Payment2 WHERE RecordID = 'P10';"))
    End Sub

    ''' <summary>ShowSync and ReLog act once (both cleared); ReLog closes DranoRen without RPShutDown.</summary>
    <Fact>
    Public Sub ShowSyncIsClearedAndReLogClosesWithoutShutDown()
        Assert.True(r.ShowSyncCleared)
        Assert.True(r.Ended, "DranoRen did not close within 20 s of ReLog")
        Assert.Equal("0|0", r.Q(DranoRenRun.W, "SELECT ShowSync + 0, ReLog + 0 FROM SyncIDTable;"))
        Assert.False(r.RPShutDownStarted)
    End Sub
End Class

''' <summary>
''' A wipe queued in the local database (as DraraFen's sign-in queues one when it re-adds the
''' company's 'Main' debt pool) goes up to the online database while the local Users holds only the
''' names the sign-in writes there (FrmLogin.AfterLogin), and the online Users keeps the user as entered.
''' </summary>
Public Class WipeUpRun
    Inherits DranoRenRun
    Public Done As Boolean

    Public Sub New()
        Try
            Configure(Iso(Today), 0)
            Q(Online, "INSERT INTO Users (UserName, UserPassword, OnlineID, LoggedIn, AdminGen, PrefGen) VALUES ('Bars', 'Secret9', 'TEST1', 'Yes', 1, 1);")
            Start()
            WaitForCountPass()
            Q(Main, "INSERT INTO Users (UserName, OnlineID, LoggedIn) VALUES ('Bars', 'TEST1', 'No');" &
              "INSERT INTO DebtPools (DebtPool, HeaderName, OnlineID) VALUES ('Main', 'Main', 'TEST1');" &
              "INSERT INTO DranoRenWipe (OnlineID, WhoFor) VALUES ('TEST1', 'TEST1');")
            Done = WaitFor(Function() Q(Main, "SELECT COUNT(*) FROM DranoRenWipe;") = "0", 60)
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenWipeUpTests
    Implements IClassFixture(Of WipeUpRun)
    Private ReadOnly r As WipeUpRun

    Public Sub New(run As WipeUpRun)
        r = run
    End Sub

    ''' <summary>The local debt pool goes up; the online user keeps its row, password and permissions.</summary>
    <Fact>
    Public Sub WipeUpCarriesPreferencesButLeavesOnlineUsers()
        Assert.True(r.Done, "the local wipe was not done within 60 s")
        Assert.Equal("Main", r.Q(DranoRenRun.Online, "SELECT DebtPool FROM DebtPools;"))
        Assert.Equal("1|Bars|Secret9|Yes|1|1", r.Q(DranoRenRun.Online, "SELECT AutoNumber, UserName, UserPassword, LoggedIn, AdminGen + 0, PrefGen + 0 FROM Users;"))
    End Sub
End Class

''' <summary>
''' The first daily check after an upgrade, while ProgramSettings still lacks DB2Date (slot 2
''' has no online ID). The column is added and slot 2 stays off, so its empty connection does not trip
''' internet-down and end the program; slot 1's check is done.
''' </summary>
Public Class FirstCheckRun
    Inherits DranoRenRun
    Public CheckDone As Boolean, Running As Boolean, DB2Date As String

    Public Sub New()
        Try
            Configure(Iso(Today.AddDays(-1)), 0)
            Q(Main, "ALTER TABLE ProgramSettings DROP COLUMN DB2Date;")
            Start()
            CheckDone = WaitFor(Function() Q(Main, "SELECT substr(DB1Date, 1, 10) FROM ProgramSettings;") = Today.ToString("yyyy-MM-dd"), 40)
            Running = Not Proc.HasExited
            DB2Date = Q(Main, "SELECT substr(DB2Date, 1, 10) FROM ProgramSettings;")
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenFirstCheckTests
    Implements IClassFixture(Of FirstCheckRun)
    Private ReadOnly r As FirstCheckRun

    Public Sub New(run As FirstCheckRun)
        r = run
    End Sub

    <Fact>
    Public Sub FirstCheckAddsMissingDateColumnAndLeavesSlotWithoutOnlineIDOff()
        Assert.True(r.CheckDone, "DB1Date was not set to today within 40 s")
        Assert.True(r.Running, "DranoRen ended during the check")
        Assert.Equal("1900-01-01", r.DB2Date)
    End Sub
End Class

''' <summary>
''' The history queue (DranoRenRIH) holds a Payment2 row and a ChecksIssued row whose field list
''' (RPChecksIssued) cannot be read; once the pass has synced Payment2 and cleared its claims, stop.
''' </summary>
Public Class RIHFieldListRun
    Inherits DranoRenRun
    Public Done As Boolean

    Public Sub New()
        Try
            Configure(Iso(Today), 0)
            Q(W, "DROP TABLE RPChecksIssued;")
            Q(Online, "INSERT INTO Payment2 (RecordID, OnlineID, StateName) VALUES ('H1', 'TEST1', 'down by RIH');" &
              "INSERT INTO ChecksIssued (RecordID, OnlineID, CheckMemo) VALUES ('H2', 'TEST1', 'not read');" &
              "INSERT INTO DranoRenRIH (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('H1', 'Payment2', 'TEST1', 'TEST1'), ('H2', 'ChecksIssued', 'TEST1', 'TEST1');")
            Start()
            Done = WaitFor(Function() Q(Online, "SELECT COUNT(*) FROM DranoRenRIH WHERE WhichTable = 'Payment2';") = "0", 60)
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenRIHFieldListTests
    Implements IClassFixture(Of RIHFieldListRun)
    Private ReadOnly r As RIHFieldListRun

    Public Sub New(run As RIHFieldListRun)
        r = run
    End Sub

    ''' <summary>A row whose field list fails to read stays queued for a later pass; the other row is synced.</summary>
    <Fact>
    Public Sub RowWhoseFieldListFailsStaysQueued()
        Assert.True(r.Done, "the Payment2 row was not synced within 60 s")
        Assert.Equal("down by RIH", r.Q(DranoRenRun.Main, "SELECT StateName FROM Payment2 WHERE RecordID = 'H1';"))
        Assert.Equal("H2", r.Q(DranoRenRun.Online, "SELECT RecordID FROM DranoRenRIH;"))
    End Sub
End Class

''' <summary>
''' A wipe queued online while the online Status table cannot be read (it is missing): the read fails
''' three times and its message is dismissed with Enter (DranoRen runs as its own process); once the
''' wipe has had time to finish, stop.
''' </summary>
Public Class WipeReadFailRun
    Inherits DranoRenRun
    Public Marked As Boolean

    Public Sub New()
        Try
            Configure(Iso(Today), 0)
            Q(Online, "DROP TABLE Status;")
            Q(Main, "INSERT INTO Status (StatusName, OnlineID) VALUES ('local only', 'TEST1');")
            Start()
            WaitForCountPass()
            Q(Online, "INSERT INTO DranoRenWipe (OnlineID, WhoFor) VALUES ('TEST1', 'TEST1');")
            Marked = WaitFor(Function() Q(Main, "SELECT COUNT(*) FROM Status WHERE WipeRow <> 0;") <> "0" OrElse
                                        Q(Online, "SELECT COUNT(*) FROM DranoRenWipe;") = "0", 30)
            WaitFor(Function()
                        Process.Start("xdotool", "key Return").WaitForExit()
                        Return Q(Online, "SELECT COUNT(*) FROM DranoRenWipe;") = "0"
                    End Function, 30)
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenWipeReadFailTests
    Implements IClassFixture(Of WipeReadFailRun)
    Private ReadOnly r As WipeReadFailRun

    Public Sub New(run As WipeReadFailRun)
        r = run
    End Sub

    ''' <summary>A failed read of the online table stops the wipe: the local rows and the queued wipe stay.</summary>
    <Fact>
    Public Sub WipeWhoseOnlineReadFailsKeepsLocalRowsAndStaysQueued()
        Assert.True(r.Marked, "the wipe did not start within 30 s")
        Assert.Equal("local only", r.Q(DranoRenRun.Main, "SELECT StatusName FROM Status;"))
        Assert.Equal("1", r.Q(DranoRenRun.Online, "SELECT COUNT(*) FROM DranoRenWipe;"))
    End Sub
End Class

''' <summary>
''' A Payment2 record queued online in DranoRenRI2 while the online Payment2 table cannot be read (it is
''' missing): the read fails three times and its message is dismissed with Enter; once the pass has had
''' time to finish, stop.
''' </summary>
Public Class RI2ReadFailRun
    Inherits DranoRenRun
    Public Claimed As Boolean

    Public Sub New()
        Try
            Configure(Iso(Today), 0)
            Q(Online, "DROP TABLE Payment2;" &
              "INSERT INTO DranoRenRI2 (RecordID, WhichTable, OnlineID, WhoFor) VALUES ('R1', 'Payment2', 'TEST1', 'TEST1');")
            Start()
            Claimed = WaitFor(Function() Q(Online, "SELECT COUNT(*) FROM DranoRenRI2 WHERE Tagged IS NULL OR Tagged = '';") = "0", 30)
            WaitFor(Function()
                        Process.Start("xdotool", "key Return").WaitForExit()
                        Return Q(Online, "SELECT COUNT(*) FROM DranoRenRI2;") = "0"
                    End Function, 30)
            Q(W, "UPDATE SyncIDTable SET SyncID = '';")
            WaitForEnd()
        Catch
            Dispose()
            Throw
        End Try
    End Sub
End Class

<Collection("DranoRen, RPShutDown")>
Public Class DranoRenRI2ReadFailTests
    Implements IClassFixture(Of RI2ReadFailRun)
    Private ReadOnly r As RI2ReadFailRun

    Public Sub New(run As RI2ReadFailRun)
        r = run
    End Sub

    ''' <summary>A record whose read fails is not synced, and its queue row stays for a later pass.</summary>
    <Fact>
    Public Sub RecordWhoseReadFailsStaysQueued()
        Assert.True(r.Claimed, "the queued record was not claimed within 30 s")
        Assert.Equal("R1", r.Q(DranoRenRun.Online, "SELECT RecordID FROM DranoRenRI2;"))
    End Sub
End Class
