''' <summary>
''' The state behind DraraFen's licence gate, set in a test's own data folder (never in the shipped
''' data): an accepted agreement and a registered company as FrmAgreement's registration leaves them
''' (ProgramSettings.CompanyID/AcceptedAgreement, CompanyInfo, an RPSUsers row with OnlineID and RPdb1
''' '1'), the company's online database (online/company1.db, reached through sqloledb.map and
''' OnlineDBInfo '1') one user in its Users table with a password and every permission, and
''' the screen size stored (Path) as FrmSetResize stores it on this machine. The sign-in's one-time upgrades
''' are left to the sign-in, as on a fresh install.
''' </summary>
Public Module DraraFenFixture
    Public Const CompanyID As String = "TFIXTUREAAAAAAAAAAAAAA0001"
    Public Const UserName As String = "Tester"
    Public Const Password As String = "Secret1"
    Public Const OnlineDb As String = "online/company1.db"
    Public Const Main As String = "C:\DraraFen\DraraFenData.mdb"
    Public Const Rps As String = "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb"

    ''' <summary>Registers the company in d; the licence runs out <paramref name="days"/> days from today.</summary>
    Public Sub Register(d As DataFolder, Optional days As Integer = 60)
        Dim expires As String = Today.AddDays(days).ToShortDateString()
        File.Copy(Path.Combine(d.Dir, "online/template.db"), Path.Combine(d.Dir, OnlineDb))
        File.Copy(Path.Combine(d.Dir, "C:\DraraFen\DraraFenH.mdb"), Path.Combine(d.Dir, "online/company1h.db"))
        File.AppendAllText(Path.Combine(d.Dir, "sqloledb.map"), "server.example/company1=online/company1.db" & vbLf & "server.example/company1h=online/company1h.db" & vbLf)
        d.Sql(Main, "UPDATE ProgramSettings SET AcceptedAgreement = '1', CompanyID = '" & CompanyID & "', StartDate = '" & Today.ToShortDateString() & "', ExpirationDate = '" & expires & "';" &
              "INSERT INTO CompanyInfo (Company_Name, Company_Contact, OnlineID, RecordID) VALUES ('Fixture Recovery', 'Pat Tester', '" & CompanyID & "', '1');")
        d.Sql(Rps, "INSERT INTO RPSUsers (CompanyID, CompanyName, CompanyContact, OnlineID, OnlineName1, RPdb1, ActiveCustomer, ResetLogin, NewCustomer, StartDate, ExpirationDate) VALUES ('" &
              CompanyID & "', 'Fixture Recovery', 'Pat Tester', '" & CompanyID & "', 'Fixture Recovery', '1', 'True', 'N', 1, '" & Today.ToShortDateString() & "', '" & expires & "');" &
              "INSERT INTO OnlineDBInfo (OnlineDBName, DBConnection, DBConnectionH) VALUES ('1', 'Provider=sqloledb; Data Source=server.example; Initial Catalog=company1; User ID=u; Password=p;', 'Provider=sqloledb; Data Source=server.example; Initial Catalog=company1h; User ID=u; Password=p;');")
        ' This screen's size is stored, as FrmSetResize stores it, so the menu opens at once.
        Dim screen As Size = SystemInformation.PrimaryMonitorSize
        d.Sql("C:\DraraFen\Path.mdb", "ALTER TABLE Path ADD COLUMN WhatHeight CHAR(10); ALTER TABLE Path ADD COLUMN WhatWidth CHAR(10); ALTER TABLE Path ADD COLUMN HeightPer CHAR(10); " &
              "ALTER TABLE Path ADD COLUMN WidthPer CHAR(10); UPDATE Path SET WhatHeight = '" & screen.Height & "', WhatWidth = '" & screen.Width & "', HeightPer = '1', WidthPer = '1';")
        Dim perms As String = "AccChangeAssign, AccChangeJCPay, AccChangeJCPer, AccChangeJDPay, AccChangeStatus, AccDeleteAcc, AccDeleteDocs, AccEditNotes, AccRemoveJD, AccRestoreRecords, AccViewAllPay, AccViewJCInfo, AccViewJCPay, AccViewJDPay, AccViewRestDocs, AdminGen, CourtAdd, CourtDelete, CourtEdit, CourtGen, ExportSearchesGen, FindGen, FindSelect, GarnisheesAdd, GarnisheesDelete, GarnisheesEdit, GarnisheesGen, ImportGen, LicensingGen, MaintenanceGen, MaintenanceSelect, MenuAddAcc, MenuFind, MenuSeeAll, OtherAddressesAdd, OtherAddressesDelete, OtherAddressesEdit, OtherAddressesGen, OwedCreditorGen, PhoneDialerGen, PhoneDialerSelect, PrefGen, PrefUsers, QuickCollectGen, QuickCollectSelect, SearchesGen, SearchesSelect, StatsGen, ToDoGen, ToDoSelect"
        d.Sql(OnlineDb, "INSERT INTO Users (UserName, UserPassword, OnlineID, LoggedIn, " & perms & ") VALUES ('" & UserName & "', '" & Password & "', '" & CompanyID & "', 'No'" & String.Concat(Enumerable.Repeat(", 1", perms.Split(","c).Length)) & ");")
    End Sub
End Module
