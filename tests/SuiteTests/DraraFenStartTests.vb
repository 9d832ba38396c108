Imports System.Reflection

''' <summary>
''' DraraFen from its start (issue 11): FrmSplashScreen is shown in the test process as the program
''' shows it, and each screen hands over to the next as the program joins them. Message boxes are
''' answered with m_Answer and their texts kept in m_Messages. Forms left open are hidden (their
''' close paths end the program), and the companions the program started are stopped by their ids.
''' </summary>
Public Class DraraFenStartTests
    Implements IDisposable

    Private ReadOnly m_Messages As New List(Of String)
    Private m_Answer As DialogResult = DialogResult.OK
    Private WithEvents m_Closer As New Timer With {.Interval = 200, .Enabled = True}
    Private ReadOnly m_Data As New DataFolder()

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles m_Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
            m_Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            f.DialogResult = m_Answer
        Next
    End Sub

    ''' <summary>Pumps the message loop until found gives a value (up to 60 s).</summary>
    Private Shared Function WaitFor(Of T)(found As Func(Of T)) As T
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Dim v As T = found()
            If v IsNot Nothing AndAlso Not v.Equals(False) Then Return v
            Threading.Thread.Sleep(20)
        Loop Until sw.ElapsedMilliseconds > 60000
        Throw New TimeoutException("DraraFen did not get there in 60 s")
    End Function

    Private Shared Function Shown(Of F As Form)() As F
        Return Application.OpenForms.OfType(Of F).FirstOrDefault(Function(x) x.Visible)
    End Function

    ''' <summary>The login once it takes a user name.</summary>
    Private Shared Function LoginReady() As DraraFen.FrmLogin
        Return WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmLogin).FirstOrDefault(Function(x) x.Visible AndAlso x.cmdOk.Enabled))
    End Function

    ''' <summary>Starts DraraFen at its splash and types the user name and password into the login.</summary>
    Private Shared Function LogIn(user As String, password As String) As DraraFen.FrmLogin
        If Shown(Of DraraFen.FrmLogin)() Is Nothing Then Call New DraraFen.FrmSplashScreen().Show()
        Dim f As DraraFen.FrmLogin = LoginReady()
        f.TxtUserName1.Text = user
        f.TxtPassword1.Text = password
        f.cmdOk.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub J2_LoginWithTheRightPasswordReachesTheMenuAndStartsDranoRen()
        DraraFenFixture.Register(m_Data)
        LogIn("tester", "secret1")
        WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        Assert.Equal("Yes", m_Data.Sql(DraraFenFixture.OnlineDb, "SELECT LoggedIn FROM Users"))
        Assert.Equal(DraraFenFixture.CompanyID, m_Data.Sql("C:\DraraFen\DraraFenW.mdb", "SELECT CompanyID FROM SyncIDTable"))
        Assert.NotEmpty(m_Data.Sql(DraraFenFixture.Main, "PRAGMA table_info(DBChanges1)"))
        WaitFor(Function() Companions().Any())
        Assert.True(m_Messages.Count = 0, String.Join(vbLf, m_Messages))
    End Sub

    <Fact>
    Public Sub J1_FirstStartSetsUpTheTrialAndAsksForRegistrationWhichFailsWithoutLicenceCodes()
        Call New DraraFen.FrmSplashScreen().Show()
        Dim agreement As DraraFen.FrmAgreement = WaitFor(Function() Shown(Of DraraFen.FrmAgreement)())
        Assert.Equal(Today.AddDays(15), CDate(m_Data.Sql(DraraFenFixture.Main, "SELECT ExpirationDate FROM ProgramSettings")))
        Assert.Equal("1", m_Data.Sql("C:\DraraFen\Path.mdb", "SELECT ShortCutCreated FROM Path"))
        agreement.txtCompanyName.Text = "Acme Recovery"
        agreement.txtCompanyContact.Text = "Pat"
        agreement.txtCompanyAddress1.Text = "1 Main St"
        agreement.txtCompanyAddress2.Text = "Springfield, IL 62704"
        agreement.txtCompanyPhone1.Text = "555-0100"
        agreement.txtCompanyEmail.Text = "pat@acme.example"
        agreement.txtCompanyEmail1.Text = "pat@acme.example"
        ' GetCompanyID draws one of at least 1,049 LicenseCodes rows; a fresh install has none.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() agreement.cmdRegister.PerformClick())
        Assert.Equal("", m_Data.Sql(DraraFenFixture.Main, "SELECT CompanyID FROM ProgramSettings"))
        Assert.Equal("0", m_Data.Sql(DraraFenFixture.Rps, "SELECT COUNT(*) FROM RPSUsers"))
        Assert.False(agreement.cmdAccept.Enabled)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPassword()
        DraraFenFixture.Register(m_Data)
        Dim f As DraraFen.FrmLogin = LogIn("tester", "wrong")
        Assert.Contains(m_Messages, Function(m) m.Contains("Password Is Invalid!"))
        Assert.True(f.Visible AndAlso f.cmdOk.Enabled)
        Assert.Null(Shown(Of DraraFen.FrmMenu)())
        Assert.Equal("No", m_Data.Sql(DraraFenFixture.OnlineDb, "SELECT LoggedIn FROM Users"))
    End Sub

    <Theory>
    <InlineData(-1)>
    <InlineData(5)>
    Public Sub J6_TheMenuLocksPastTheExpirationDateAndWarnsWithinSixDays(days As Integer)
        DraraFenFixture.Register(m_Data, days)
        LogIn("tester", "secret1")
        Dim menu As DraraFen.FrmMenu = WaitFor(Function() Shown(Of DraraFen.FrmMenu)())
        Assert.Equal(days < 0, m_Messages.Any(Function(m) m.Contains("Software license expired")))
        Assert.Equal(days >= 0, menu.CmdToDoList.Enabled)
        Assert.Equal(days >= 0, menu.lblLicense.Visible AndAlso menu.lblLicense.Text.Contains("in just 5 days"))
    End Sub

    ''' <summary>The processes the program started in this data folder (their working folder).</summary>
    Private Function Companions() As IEnumerable(Of Integer)
        Return DataFolder.Run("bash", "-c 'for p in /proc/[0-9]*; do [ ""$(readlink $p/cwd)"" = """ & m_Data.Dir & """ ] && [ ${p#/proc/} != " &
            Process.GetCurrentProcess().Id & " ] && echo ${p#/proc/}; done; true'").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Hide()
            For Each t In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(x) x.FieldType Is GetType(Timer))
                CType(t.GetValue(f), Timer)?.Stop()
            Next
            f.Dispose()
        Next
        For Each id In Companions()
            Try
                Process.GetProcessById(id).Kill()
            Catch
            End Try
        Next
        m_Closer.Dispose()
        m_Data.Dispose()
    End Sub
End Class
