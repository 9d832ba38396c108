Imports System.Reflection

''' <summary>
''' DraraFen's account workspace (issue 12): FrmAccount opened as the menu opens it, behind the
''' licence gate set up by DraraFenFixture. Message boxes are answered Yes/OK and their texts kept.
''' </summary>
Public Class FrmAccountTests
    Implements IDisposable

    Private ReadOnly m_Messages As New List(Of String)
    Private WithEvents m_Closer As New Timer With {.Interval = 200, .Enabled = True}
    Private ReadOnly m_Data As New DataFolder()
    Private ReadOnly m_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles m_Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
            m_Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            f.DialogResult = If(f.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = DialogResult.Yes), DialogResult.Yes, DialogResult.OK)
        Next
    End Sub

    Private Shared Function WaitFor(Of T)(found As Func(Of T)) As T
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Dim v As T = found()
            If v IsNot Nothing AndAlso Not v.Equals(False) Then Return v
            Threading.Thread.Sleep(20)
        Loop Until sw.ElapsedMilliseconds > 60000
        Throw New TimeoutException("not there in 60 s")
    End Function

    ''' <summary>
    ''' Sets what the splash and FrmLogin leave for the fixture's user in company slot 1, shows the
    ''' menu and adds account <paramref name="number"/> from it as a user does.
    ''' </summary>
    Private Function NewAccount(number As String) As DraraFen.FrmAccount
        ' The program's amounts are written for a US machine ("$0.00").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        DraraFenFixture.Register(m_Data)
        m_Data.Sql(DraraFenFixture.OnlineDb, "UPDATE Users SET UserName = 'TESTER', LoggedIn = 'Yes'")
        DraraFen.RecoveryModule.p_strDraraFenPath = DraraFenFixture.Main
        DraraFen.RecoveryModule.p_strDraraFenPathH = "C:\DraraFen\DraraFenH.mdb"
        DraraFen.RecoveryModule.p_strCompanyID = DraraFenFixture.CompanyID
        DraraFen.RecoveryModule.p_strStartDate = Today.ToShortDateString()
        DraraFen.RecoveryModule.p_strExpirationDate = Today.AddDays(60).ToShortDateString()
        DraraFen.RecoveryModule.p_dblWhatHeight = SystemInformation.PrimaryMonitorSize.Height
        DraraFen.RecoveryModule.p_dblWhatWidth = SystemInformation.PrimaryMonitorSize.Width
        DraraFen.RecoveryModule.p_dblHeightPer = 1
        DraraFen.RecoveryModule.p_dblWidthPer = 1
        DraraFen.RecoveryModule.p_shoDataBase = 1
        DraraFen.RecoveryModule.p_strOnlineID(1) = DraraFenFixture.CompanyID
        DraraFen.RecoveryModule.p_strOnlineName(1) = "Fixture Recovery"
        DraraFen.RecoveryModule.p_strOnlinePathDB(1) = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company1; User ID=u; Password=p;"
        DraraFen.RecoveryModule.p_strOnlinePathH(1) = "Provider=sqloledb; Data Source=server.example; Initial Catalog=company1h; User ID=u; Password=p;"
        DraraFen.RecoveryModule.p_strUserID(1) = UCase(DraraFenFixture.UserName)
        DraraFen.RecoveryModule.p_shoOnlineUsers(1) = 1
        DraraFen.RecoveryModule.p_strOnlineUsers(1, 1) = DraraFenFixture.CompanyID
        For Each p In GetType(DraraFen.FrmAccount).Assembly.GetType("DraraFen.RecoveryModule").GetFields().Where(Function(x) x.FieldType Is GetType(Short()) AndAlso System.Text.RegularExpressions.Regex.IsMatch(x.Name, "^p_sho(Acc|Menu)"))
            CType(p.GetValue(Nothing), Short())(1) = 1
        Next
        DraraFen.My.MyProject.Forms.FrmMenu.Show()
        Dim menu = WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmMenu).FirstOrDefault(Function(x) x.Visible))
        menu.txtNewCaseNumber.Text = number
        menu.cmdNewCaseNumber.PerformClick()
        Return WaitFor(Function() Application.OpenForms.OfType(Of DraraFen.FrmAccount).FirstOrDefault(Function(x) x.Visible))
    End Function

    ''' <summary>Raises a control's Leave as moving the focus away does.</summary>
    Private Shared Sub Leave(c As Control, text As String)
        c.Text = text
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Function Online(sql As String) As String
        Return m_Data.Sql(DraraFenFixture.OnlineDb, sql)
    End Function

    <Fact>
    Public Sub J1_NewAccountFromTheMenuOpensWithItsRowsQueuedForSync()
        Dim f = NewAccount("A100")
        WaitFor(Function() f.CmdSave.Enabled)
        Assert.Equal("A100", f.lblAccountNumber.Text)
        Assert.Equal("$0.00", f.lblCurrentBalance.Text)
        Assert.Equal("A100|Solicitation", Online("SELECT AccountNumber, AccountSubStatus FROM Judgment"))
        Assert.Equal("A100|TESTER", Online("SELECT AccountNumber, UserName FROM DBHistory"))
        Assert.Equal("DefinedFields Expenses judgment Payment1", Online("SELECT group_concat(WhichTable, ' ') FROM (SELECT WhichTable FROM DranoRenRI WHERE RecordID = 'A100' AND WhoFor = '" & DraraFenFixture.CompanyID & "' ORDER BY lower(WhichTable))"))
    End Sub

    <Fact>
    Public Sub J2_SaveWritesTheJudgmentAndItsHistory()
        Dim f = NewAccount("A200")
        WaitFor(Function() f.CmdSave.Enabled)
        Leave(f.txtAmount, "1000")
        f.CmdSave.PerformClick()
        Assert.Equal("1000|Solicitation", Online("SELECT Amount, AccountSubStatus FROM Judgment WHERE AccountNumber = 'A200'"))
        Assert.Equal("1", Online("SELECT count(*) FROM DBHistory WHERE AccountNumber = 'A200' AND DateOut > ''"))
        Assert.Equal("DefinedFields Expenses Judgment Payment1", Online("SELECT group_concat(WhichTable, ' ') FROM (SELECT WhichTable FROM DranoRenRI WHERE RecordID = 'A200' ORDER BY WhichTable)"))
        ' The history copy goes to the local DraraFenH; JudgmentH rows are queued only for the
        ' company's other users, and the fixture's company has none.
        Assert.Equal("1 0", m_Data.Sql("C:\DraraFen\DraraFenH.mdb", "SELECT count(*) FROM Judgment WHERE AccountNumber = 'A200'") & " " &
                     Online("SELECT count(*) FROM JudgmentH WHERE AccountNumber = 'A200' AND WhoFor = '" & DraraFenFixture.CompanyID & "'"))
        Assert.Empty(m_Messages)
    End Sub

    <Fact>
    Public Sub AmountsAndDatesAreCheckedOnLeaveAndTheBalanceFollows()
        Dim f = NewAccount("A300")
        WaitFor(Function() f.CmdSave.Enabled)
        m_Messages.Clear()
        Leave(f.txtAmount, "1000")
        Assert.Equal("$1,000.00", f.txtAmount.Text)
        Assert.Equal("$1,000.00", f.lblCurrentBalance.Text)
        Leave(f.txtPayment1, "abc")
        WaitFor(Function() m_Messages.Count)
        Assert.Contains("abc is not a valid currency", m_Messages(0))
        Assert.Equal("", f.txtPayment1.Text)
        Leave(f.txtClosedDate, "13/45/2020")
        WaitFor(Function() m_Messages.Count > 1)
        Assert.Contains("13/45/2020 is not a valid date", m_Messages(1))
        Assert.Equal("", f.txtClosedDate.Text)
        Leave(f.txtClosedDate, "2020-01-02")
        Assert.Equal("1/2/2020", f.txtClosedDate.Text)
        f.cboNonExpenseMemo01.Items.Add("Filing fee $25.00")
        f.cboNonExpenseMemo01.SelectedIndex = 0
        Assert.Equal("$25.00", f.txtNonExpenseAmount1.Text)
        Assert.Equal("Filing fee", f.txtNonExpenseMemo1.Text)
        Assert.Equal(2, m_Messages.Count)
    End Sub

    ''' <summary>The processes the program started in this data folder (their working folder).</summary>
    Private Function Companions() As IEnumerable(Of Integer)
        Return DataFolder.Run("bash", "-c 'for p in /proc/[0-9]*; do [ ""$(readlink $p/cwd)"" = """ & m_Data.Dir & """ ] && [ ${p#/proc/} != " &
            Process.GetCurrentProcess().Id & " ] && echo ${p#/proc/}; done; true'").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Assembly IsNot GetType(DraraFen.FrmAccount).Assembly Then Continue For
            For Each t In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(x) x.FieldType Is GetType(Timer))
                CType(t.GetValue(f), Timer)?.Stop()
            Next
            ' Disposed without closing (the close paths write and open the next screen), so the
            ' program's default instances start afresh in the next test.
            f.Dispose()
        Next
        For Each id In Companions()
            Try
                Process.GetProcessById(id).Kill()
            Catch
            End Try
        Next
        Threading.Thread.CurrentThread.CurrentCulture = m_Culture
        m_Closer.Dispose()
        m_Data.Dispose()
    End Sub
End Class
