Imports System.Reflection

''' <summary>
''' Starts MelvaNex inside the test process as DraraFen's FrmMenu.PopMelvaNex hands it a screen
''' (FrmMenu.PopMelvaNex.vb:99-145): ToApps, the permission tables marked 'ToTo', the company's RPSUsers row;
''' then FrmStartUp is shown and its own Shown handler opens the screen. The test's FrmStartUp is not
''' the default instance that the screens close on the way home, so their hand-back runs without End.
''' Message boxes are answered with Answer and their texts kept in Messages; file and folder dialogs pick Pick.
''' </summary>
Friend Class MelvaNexStart
    Implements IDisposable

    Public Const Jet As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source="
    Public Const W As String = "C:\DraraFen\DraraFenW.mdb"
    Public Const Main As String = "C:\DraraFen\DraraFenData.mdb"
    Public Const Rps As String = "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb"
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Pick As String ' what a file or folder dialog picks
    Public ReadOnly StartUp As New MelvaNex.FrmStartUp
    Public ReadOnly Screen As Form
    Private ReadOnly m_Closer As New Timer With {.Interval = 200, .Enabled = True}
    Private m_blnPicking As Boolean

    Public Sub New(d As DataFolder, strScreen As String, Optional strCompanyID As String = "COMP1", Optional strWSetUp As String = Nothing)
        Dim rpdb As String = "C:\DraraFen\Application\Application Files\RPDB\"
        d.Sql(W, "UPDATE ToApps SET pw_shoBrisanixTest='0', pw_shoNameLengthMain='19', pw_shoDataBase='1', pw_shoTimer='250', pw_dblHeightPer='1', pw_dblWidthPer='1', pw_shoMaster='1', " &
              "pw_strHankID='J212086A28A20115A22A34X61QD70Q8NSK', pw_strConnectionString='" & Jet & "', pw_strPathPath='C:\DraraFen\Path.mdb', pw_strMainPassword=';Jet OLEDB:Database Password=pw;', " &
              "pw_strInitialDirectoryLetters='C:\DraraFen\Letters', pw_strDraraFenPath='" & Main & "', pw_strOnlinePathDB1='" & Jet & rpdb & "DraraFenData.mdb', " &
              "pw_strOnlinePathDB2='', pw_strOnlinePathDB3='', pw_strOnlinePathDB4='', pw_strOnlinePathDB5='', pw_strOnlinePath4='" & Jet & rpdb & "rpssystem.mdb;', " &
              "pw_strOnlinePathMD='Provider=sqloledb; Data Source=dbserver.example; Initial Catalog=appdata;', pw_strCompanyID='" & strCompanyID & "', " &
              "pw_strOnlineID1s='ONLINE1', pw_strOnlineID2s='', pw_strOnlineID3s='', pw_strOnlineID4s='', pw_strOnlineID5s='', pw_strOnlineID6s='', pw_strUserID1s='admin', " &
              "pw_strUserID2s='', pw_strUserID3s='', pw_strUserID4s='', pw_strUserID5s='', pw_strOnlineName1='Main Office', pw_strOnlineName2='', pw_strOnlineName3='', " &
              "pw_strOnlineName4='', pw_strOnlineName5='', WhichScreen='" & strScreen & "', pw_strLastList='', pw_strComputerNumber='1', " &
              "pw_strOnlinePath5='" & Jet & "C:\DraraFen\XMLImport.mdb', mw_strDefaultColor='3', mw_strColor='1', mw_strFontColor='2'")
        For i As Integer = 1 To 3
            Dim cols = d.Sql(W, "PRAGMA table_info(ToFromAppsPermissions" & i & ")").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(l) l.Split("|"c)(1)).Where(Function(c) c.StartsWith("pw_sho"))
            d.Sql(W, "UPDATE ToFromAppsPermissions" & i & " SET ToFrom='ToTo', " &
                  String.Join(", ", cols.Select(Function(c) c & "='" & If(c.EndsWith("1s"), "1", "0") & "'")))
        Next
        If strWSetUp IsNot Nothing Then d.Sql(W, strWSetUp)
        d.Sql(Rps, "INSERT INTO RPSUsers (OnlineID, CompanyID) VALUES ('ONLINE1', '" & strCompanyID & "')")
        DataFolder.Run("ln", "-s """ & Path.Combine(d.Dir, Main) & """ """ & Path.Combine(d.Dir, rpdb & "DraraFenData.mdb") & """")
        File.AppendAllText(Path.Combine(d.Dir, "sqloledb.map"), "dbserver.example/appdata=online/appdata.db" & vbLf)
        Directory.CreateDirectory(Path.Combine(d.Dir, "C:\DraraFen\Letters")) ' where file dialogs start
        AddHandler m_Closer.Tick, AddressOf CloseMessageBoxes
        StartUp.Show()
        Screen = WaitFor(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not TypeOf f Is MelvaNex.FrmStartUp AndAlso f.Visible AndAlso Not IsMessageBox(f)))
        Pump(500) ' its own Shown handler, queued behind Show
    End Sub

    Private Shared Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name.Contains("MessageBox")
    End Function

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(AddressOf IsMessageBox).ToList()
            Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
            f.DialogResult = Answer
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "DialogForm" AndAlso Not m_blnPicking).ToList()
            Dim dlg = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
            Dim field = Function(name As String) DirectCast(GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), Control)
            m_blnPicking = True ' typed and accepted outside this tick: the dialog may raise its own message boxes
            f.BeginInvoke(New Action(Sub()
                                         Try
                                             If TypeOf dlg Is FileDialog Then
                                                 field("fileNameComboBox").Text = Pick
                                                 DirectCast(field("openSaveButton"), Button).PerformClick()
                                             Else
                                                 DirectCast(dlg, FolderBrowserDialog).SelectedPath = Pick
                                                 f.DialogResult = DialogResult.OK
                                             End If
                                         Finally
                                             m_blnPicking = False
                                         End Try
                                     End Sub))
        Next
    End Sub

    ''' <summary>Pumps the message loop until found gives a value (up to 30 s).</summary>
    Public Shared Function WaitFor(Of T)(found As Func(Of T)) As T
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Dim v As T = found()
            If v IsNot Nothing AndAlso Not v.Equals(False) Then Return v
            Threading.Thread.Sleep(20)
        Loop Until sw.ElapsedMilliseconds > 30000
        Throw New TimeoutException("MelvaNex did not get there in 30 s")
    End Function

    ''' <summary>Clicks b as a user would: its tab pages brought to the front first; it must be clickable.</summary>
    Public Shared Sub Click(b As Button)
        Dim c As Control = b
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        Application.DoEvents()
        If Not b.CanSelect Then Throw New InvalidOperationException(b.Name & " can't be clicked")
        b.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Types s into c, which must be open to typing.</summary>
    Public Shared Sub Type(c As Control, s As String)
        If Not c.Enabled Then Throw New InvalidOperationException(c.Name & " can't be typed in")
        c.Text = s
    End Sub

    ''' <summary>A mouse click (or double-click) on c, raised with a plain EventArgs as Mono's ListBox raises it after selecting.</summary>
    Public Shared Sub MouseClick(c As Control, Optional dbl As Boolean = False)
        GetType(Control).GetMethod(If(dbl, "OnDoubleClick", "OnClick"), BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Shared Sub Pump(ms As Integer)
        Dim sw = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every FrmStartUp stays open: closing one runs End. A closing screen may open the one it came from.
        For i As Integer = 1 To 3
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is MelvaNex.FrmStartUp).ToList()
                f.Close()
            Next
            Application.DoEvents()
        Next
        StartUp.TimerStillHere.Enabled = False
        StartUp.TimerToFrom.Enabled = False
        StartUp.Hide()
        m_Closer.Dispose()
    End Sub
End Class
