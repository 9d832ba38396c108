Imports System.IO
Imports IWshRuntimeLibrary
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Drawing.Printing
''' <summary>
''' Splash form that, once shown, prepares the database files and reads the Path and ProgramSettings
''' records into shared globals. After a timer tick or a click it routes to the agreement screen or
''' the login screen. All database work runs on the UI thread, inside Shown and ReadyToClose.
''' </summary>
Public NotInheritable Class FrmSplashScreen

    ''' <summary>
    ''' Main database connection. It starts with an empty connection string, which Shown fills from
    ''' the resolved file path and password before the first Open. It shares m_commandMain with the
    ''' updates in ReadyToClose.
    ''' </summary>
    Dim m_ConnectionMain As New OleDbConnection("")
    Dim m_commandMain As New OleDbCommand("", m_ConnectionMain)
    ''' <summary>
    ''' Connection to the Path database, built from globals at construction. Shown assigns the same
    ''' string again before opening, and m_command3 runs the ALTER and UPDATE statements against
    ''' this connection.
    ''' </summary>
    Dim m_Connection3 As New OleDbConnection(p_strConnectionString & p_strPathPath)
    Dim m_command3 As New OleDbCommand("", m_Connection3)
    ''' <summary>
    ''' Adapter and table reused by every query in the form: each query builds a new adapter and
    ''' clears the table first. Clear drops rows only, so columns from earlier fills stay in the
    ''' table and later fills add their own.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    Dim m_recSelect As New DataTable
    ''' <summary>
    ''' Filled from PreferencesOther in Shown, or set to "main" when that query throws. It is left
    ''' unchanged when no row matches.
    ''' </summary>
    Dim m_strAssignDefault As String
    ''' <summary>
    ''' Set to 1 by GetConnection3 after it fails to open and closes the form. Shown checks it once,
    ''' right after its first call.
    ''' </summary>
    Dim m_shoCloseForm As Short
    ''' <summary>
    ''' Set to 1 when a stored StartDate is replaced with today's date, so that ReadyToClose writes
    ''' it back. The first-use branch of ReadyToClose resets it because it writes StartDate itself.
    ''' </summary>
    Dim m_shoNeedSave As Short
    ''' <summary>
    ''' Load does nothing; all startup work happens in Shown, after the form is visible.
    ''' </summary>
    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Any click on the splash moves to the next screen early. Clicks are dispatched whenever
    ''' messages are pumped, including during FrmSplashScreen_Shown. ReadyToClose ignores any
    ''' that arrive before the timer is enabled at the end of loading.
    ''' </summary>
    Private Sub ApplicationTitle_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ReadyToClose()

    End Sub

    ''' <summary>
    ''' Same early advance as the title label; ReadyToClose decides whether the click counts.
    ''' </summary>
    Private Sub Copyright_Click(sender As Object, e As EventArgs) Handles Copyright.Click
        ReadyToClose()
    End Sub

    ''' <summary>
    ''' Only clicks on the panel's own empty area reach this handler; clicks on a child control go
    ''' to that control's handler.
    ''' </summary>
    Private Sub MainLayoutPanel_Click(sender As Object, e As MouseEventArgs) Handles MainLayoutPanel.Click
        ReadyToClose()

    End Sub

    Private Sub Version_Click(sender As Object, e As EventArgs) Handles lblVersion.Click
        ReadyToClose()

    End Sub

    ''' <summary>
    ''' Runs the startup sequence in order: scale the form, do first-run install steps, refresh the
    ''' working database copies, and read Path settings while adding any missing columns. It then
    ''' finds a password that opens the main database, opens it or lets the user locate the file,
    ''' reads ProgramSettings and finally starts the timer. Each fatal step shows a message, closes
    ''' the form and exits early, so the timer never starts and ReadyToClose never routes onward.
    ''' </summary>
    Private Sub FrmSplashScreen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim strFileExists As String
        Dim strPath As String = "c:\drarafen\application\application files"
        Dim blnFileExists As Boolean
        ' Stored StartDate values earlier than this fixed cutoff are replaced with today's date
        ' further down.
        Dim datStartCheck As Date = CDate("1/1/2006")
        ' Uses p_dblWidthPer and p_dblHeightPer as they stand when Shown begins. The WidthPer and
        ' HeightPer values read from Path later in this method do not affect this scaling.
        SetResolution()

        ' Lets the resized form repaint before the blocking work below.
        System.Windows.Forms.Application.DoEvents()
        ' Dir with FileAttribute.Directory returns the folder's name when the install folder
        ' exists and an empty string when it does not, so a missing folder marks a first run.
        strFileExists = Dir(strPath, FileAttribute.Directory)
        If strFileExists <> "" Then
            blnFileExists = True
        End If
        ' First-run branch: creates the desktop and Start Menu shortcuts and opens a download
        ' page. The last message box blocks until the user confirms, so loading resumes only after
        ' that.
        If blnFileExists = False Then
            Dim shopreReq As WshShell
            Dim shortCut As IWshShortcut
            shopreReq = New WshShell

            Dim deskPath As String, startPath As String
            deskPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            startPath = Environment.GetFolderPath(Environment.SpecialFolder.StartMenu)
            ' ReadyToClose creates the same pair of shortcuts again whenever the Path record shows
            ' none recorded.
            shortCut = CType(shopreReq.CreateShortcut(deskPath & "\DraraFen.lnk"), IWshShortcut)
            shortCut.TargetPath = "C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\DraraFen.exe"
            shortCut.IconLocation = shopreReq.ExpandEnvironmentStrings("C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\EyeOfGod4.ico")
            shortCut.Save()
            shortCut = CType(shopreReq.CreateShortcut(startPath & "\DraraFen.lnk"), IWshShortcut)
            shortCut.TargetPath = "C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\DraraFen.exe"
            shortCut.IconLocation = shopreReq.ExpandEnvironmentStrings("C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\EyeOfGod4.ico")
            shortCut.Save()
            MsgBox("DraraFen will direct you to download Crystal Reports Runtime (for letter writing)", MsgBoxStyle.Information)
            ' Process.Start on a web address opens it in the default browser. If the launch fails,
            ' the user is only shown where to find the download manually.
            Try

                System.Diagnostics.Process.Start("http://www.drarafensolutions.example/downloads/CRRuntime_12_3_mlb.msi")
            Catch ex As Exception
                MsgBox("Unable to open a connection to the Crystal Reports Runtime download. The download can be located at http://www.drarafensolutions.example/software.html (at the bottom of the page).", MsgBoxStyle.Critical)
            End Try
            MsgBox("Click 'OK'   AFTER   the download is complete!", MsgBoxStyle.Information)

        End If
        ' The wait cursor stays until the main database opens or a fatal message appears; each
        ' error exit resets it first.
        Cursor.Current = Cursors.WaitCursor


        lblVersion.Text = "Version Date:  " & p_strVersion
        Copyright.Text = My.Application.Info.Copyright
        Copyright.Text = Copyright.Text & "   -   John  Sample d/b/a DraraFen Solutions"

        System.Windows.Forms.Application.DoEvents()
        Dim strNewFileName As String
        Dim strNewCompute As String
        Dim strMessage As String
        Dim strSQL As String
        Dim strErrMsg As String

        Dim strNewPath As String
        Dim strSupport As String

        ' Contact text appended to each fatal message below.
        strSupport = "For further help, contact support:" & vbCr & vbCr
        strSupport = strSupport & "support@drarafensolutions.example" & vbCr
        strSupport = strSupport & "(555) 010-0199"

        p_strFromScreen = "splash"


        ' The working copies are deleted before copying because File.Copy without an overwrite
        ' flag throws when the target exists. Each step swallows its own error, so if
        ' DraraFenO.mdb is missing, both working copies end up absent rather than stale.
        Try
            Kill("C:\DraraFen\DraraFenW.mdb")
        Catch ex As Exception

        End Try

        Try
            Kill("C:\DraraFen\DraraFenM.mdb")
        Catch ex As Exception

        End Try

        Try
            System.IO.File.Copy("C:\DraraFen\DraraFenO.mdb", "C:\DraraFen\DraraFenM.mdb")
        Catch ex As Exception

        End Try

        Try
            System.IO.File.Copy("C:\DraraFen\DraraFenO.mdb", "C:\DraraFen\DraraFenW.mdb")
        Catch ex As Exception

        End Try
        System.Threading.Thread.Sleep(p_shoTimer)


        ' The Path connection string is reassigned from the globals before opening, so any change
        ' made to them since construction takes effect.
        m_Connection3.ConnectionString = p_strConnectionString & p_strPathPath
        Call GetConnection3()
        ' When this flag is set, GetConnection3 has already shown its message and closed the form,
        ' so loading stops here.
        If m_shoCloseForm = 1 Then
            Exit Sub
        End If

        strSQL = "SELECT Path.* FROM Path;"
        ' Reopens if the first call left the connection Closed or Broken. The same guard precedes
        ' every command in this form.
        If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
            Call GetConnection3()
        End If
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection3)
        m_recSelect.Clear()
        ' The Try below covers reading row 0. An empty Path table, or a missing PathMain or
        ' InitialDirectoryMain column, leads to the structure-error exit.
        m_daDataAdapter.Fill(m_recSelect)
        Try
            strNewPath = Trim(m_recSelect.Rows(0).Item("PathMain").ToString)
            ' Comparing with "" this way is true for any non-empty text, so a blank PathMain keeps
            ' the default already in p_strDraraFenPath.
            If strNewPath > "" Then
                p_strDraraFenPath = strNewPath
            End If
            ' The H path swaps the last 16 characters of the main path for a fixed file name. For
            ' example, "C:\X\" followed by a 16-character file name becomes "C:\X\" followed by
            ' the H file name. Paths of 16 characters or fewer are copied unchanged.
            p_strDraraFenPathH = p_strDraraFenPath
            If Len(p_strDraraFenPathH) > 16 Then
                p_strDraraFenPathH = Strings.Left(p_strDraraFenPathH, Len(p_strDraraFenPathH) - 16) & "DraraFenH.mdb"
            End If
            strNewPath = Trim(m_recSelect.Rows(0).Item("InitialDirectoryMain").ToString)
            If strNewPath > "" Then
                p_strInitialDirectoryMain = strNewPath
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            strErrMsg = "There is a structure error in the C:\DraraFen\Path.mdb database."
            strErrMsg = strErrMsg & "   This could be because the database is a different"
            strErrMsg = strErrMsg & " version than the DraraFen software."
            strErrMsg = strErrMsg & "   DraraFen will now close."
            strErrMsg = strErrMsg & vbCr & vbCr
            strErrMsg = strErrMsg & strSupport
            MsgBox(strErrMsg, MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End Try


        ' Each of the four size settings follows one pattern: a missing column makes Item throw,
        ' the catch adds it as CHAR(10), and any ALTER failure is ignored. The global keeps its
        ' earlier value either way. Val parses the leading number, so "1.25" gives 1.25 and "abc"
        ' gives 0.
        Try
            strNewPath = Trim(m_recSelect.Rows(0).Item("WhatHeight").ToString)
            If strNewPath > "" Then
                p_dblWhatHeight = Val(strNewPath)
            End If
        Catch ex As Exception
            strSQL = "ALTER TABLE Path ADD COLUMN WhatHeight CHAR (10);"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try

        End Try

        Try
            strNewPath = Trim(m_recSelect.Rows(0).Item("WhatWidth").ToString)
            If strNewPath > "" Then
                p_dblWhatWidth = Val(strNewPath)

            End If
        Catch ex As Exception
            strSQL = "ALTER TABLE Path ADD COLUMN WhatWidth CHAR (10);"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try

        End Try

        Try
            strNewPath = Trim(m_recSelect.Rows(0).Item("HeightPer").ToString)
            If strNewPath > "" Then
                ' HeightPer and WidthPer are the ratios SetResolution multiplies by; a value of 0
                ' from Val is treated there as 1.
                p_dblHeightPer = Val(strNewPath)

            End If
        Catch ex As Exception
            strSQL = "ALTER TABLE Path ADD COLUMN HeightPer CHAR (10);"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try

        End Try

        Try
            strNewPath = Trim(m_recSelect.Rows(0).Item("WidthPer").ToString)
            If strNewPath > "" Then
                p_dblWidthPer = Val(strNewPath)

            End If
        Catch ex As Exception
            strSQL = "ALTER TABLE Path ADD COLUMN WidthPer CHAR (10);"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
            End Try

        End Try

        ' Finds which password opens the main database, trying the current one and then three
        ' older ones in turn. p_strMainPassword is left holding the last one tried, which is the
        ' one that worked if any did. m_ConnectionMain then opens with that value below.
        Dim adbMain As OleDbConnection
        Dim shoSuccess As Short

        adbMain = New OleDbConnection(p_strConnectionString & p_strDraraFenPath &
           p_strMainPassword)
        shoSuccess = 0

        Try
            adbMain.Open()
            ' Open either succeeds or throws, so reaching these checks means the first password
            ' worked. The connection is closed again because only the password is wanted here.
            If adbMain.State = ConnectionState.Broken Then
                adbMain.Close()
            End If
            If adbMain.State = ConnectionState.Open Then
                adbMain.Close()
            End If
            shoSuccess = 1
        Catch ex4 As Exception
        End Try
        If shoSuccess = 0 Then
            Try
                p_strMainPassword = p_strMainPasswordOld1
                ' Closes whatever state the previous attempt left before changing the connection
                ' string, since ConnectionString can only be set while the connection is closed.
                If adbMain.State = ConnectionState.Broken Then
                    adbMain.Close()
                End If
                If adbMain.State = ConnectionState.Open Then
                    adbMain.Close()
                End If
                adbMain.ConnectionString = p_strConnectionString & p_strDraraFenPath &
                      p_strMainPassword
                adbMain.Open()
                shoSuccess = 1
            Catch ex5 As Exception

            End Try
        End If
        If shoSuccess = 0 Then
            Try
                p_strMainPassword = p_strMainPasswordOld2
                If adbMain.State = ConnectionState.Broken Then
                    adbMain.Close()
                End If
                If adbMain.State = ConnectionState.Open Then
                    adbMain.Close()
                End If
                adbMain.ConnectionString = p_strConnectionString & p_strDraraFenPath &
                      p_strMainPassword
                adbMain.Open()
                shoSuccess = 1
            Catch ex5 As Exception

            End Try

        End If

        If shoSuccess = 0 Then
            Try
                p_strMainPassword = p_strMainPasswordOld3
                If adbMain.State = ConnectionState.Broken Then
                    adbMain.Close()
                End If
                If adbMain.State = ConnectionState.Open Then
                    adbMain.Close()
                End If
                adbMain.ConnectionString = p_strConnectionString & p_strDraraFenPath &
                      p_strMainPassword
                adbMain.Open()
                shoSuccess = 1
            Catch ex5 As Exception

            End Try

        End If
        ' Dispose also closes the probe connection if a fallback password left it open.
        adbMain.Dispose()

        ' Opens the main connection with the chosen password. After one failure it waits
        ' p_shoTimer1 and retries once; a second failure asks the user to locate the file.
        Try
            If m_ConnectionMain.State = ConnectionState.Open Or m_ConnectionMain.State = ConnectionState.Broken Then
                m_ConnectionMain.Close()
            End If
            m_ConnectionMain.ConnectionString = p_strConnectionString & p_strDraraFenPath &
                  p_strMainPassword
            m_ConnectionMain.Open()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer1)
            Try
                If m_ConnectionMain.State = ConnectionState.Open Or m_ConnectionMain.State = ConnectionState.Broken Then
                    m_ConnectionMain.Close()
                End If

                m_ConnectionMain.Open()
            Catch ex2 As Exception
                Cursor.Current = Cursors.Default
                strErrMsg = "Unable to locate the DraraFenData.mdb database. It should be"
                strErrMsg = strErrMsg & " located at c:\DraraFen. If you are using a server"
                strErrMsg = strErrMsg & ", it should be located on the server at c:\DraraFen"
                strErrMsg = strErrMsg & "   A dialog box will open so you can locate the database."
                strErrMsg = strErrMsg & vbCr & vbCr
                strErrMsg = strErrMsg & strSupport
                MsgBox(strErrMsg, MsgBoxStyle.Critical)
                OpenFileDialog1.InitialDirectory = "C:\DraraFen"
                OpenFileDialog1.Title = "Locate DraraFenData.mdb"
                OpenFileDialog1.FileName = "DraraFenData.mdb"
                OpenFileDialog1.Filter = "Access Database (*.mdb)|*.mdb"
                OpenFileDialog1.FilterIndex = 1
                strNewFileName = ""
                ' Cancel leaves strNewFileName empty, which leads to the close just below.
                If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    strNewFileName = OpenFileDialog1.FileName

                End If
                If strNewFileName = "" Then
                    strErrMsg = "Unable to locate the DraraFenData.mdb database."
                    strErrMsg = strErrMsg & "   DraraFen will now close."
                    strErrMsg = strErrMsg & vbCr & vbCr
                    strErrMsg = strErrMsg & strSupport
                    MsgBox(strErrMsg, MsgBoxStyle.Critical)
                    Me.Close()
                    Exit Sub
                End If
                If UCase(Strings.Right(strNewFileName, 19)) <> "DRARAFENDATA.MDB" Then
                    strErrMsg = "Unable to locate the DraraFenData.mdb database."
                    strErrMsg = strErrMsg & "   DraraFen will now close."
                    strErrMsg = strErrMsg & vbCr & vbCr
                    strErrMsg = strErrMsg & strSupport
                    MsgBox(strErrMsg, MsgBoxStyle.Critical)
                    Me.Close()
                    Exit Sub

                End If

                ' Writes the chosen path back to Path so that later starts use it.
                ' InitialDirectoryMain gets the path minus its last 16 characters, which is the
                ' folder part when the file name is 16 characters long.
                strSQL = "UPDATE Path SET PathMain = ?"
                strSQL = strSQL & ", InitialDirectoryMain = ?"
                strSQL = strSQL & ";"

                If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                    Call GetConnection3()
                End If

                ' OleDb fills positional ? placeholders in the order the parameters are added and
                ' ignores their names. Clearing first removes any parameters left from earlier use
                ' of the shared command.
                m_command3.Parameters.Clear()
                m_command3.Parameters.AddWithValue("@PathMain", strNewFileName)
                m_command3.Parameters.AddWithValue("@InitialDirectoryMain", Strings.Left(strNewFileName, Len(strNewFileName) - 16))
                ' Up to three attempts are made, each retry after waiting p_shoTimer1 and
                ' reopening if needed. The last failure only shows a message, and the code still
                ' goes on to open the chosen file.
                Try
                    m_command3.CommandText = strSQL
                    m_command3.ExecuteNonQuery()
                Catch ex6 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer1)
                    Try
                        If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                            Call GetConnection3()
                        End If
                        m_command3.CommandText = strSQL
                        m_command3.ExecuteNonQuery()
                    Catch ex7 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer1)

                        Try
                            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                                Call GetConnection3()
                            End If
                            m_command3.CommandText = strSQL
                            m_command3.ExecuteNonQuery()
                        Catch ex8 As Exception
                            MsgBox("There was an error writing to the Path Database.Please contact support with message : " & strSQL)
                        End Try

                    End Try

                End Try
                m_command3.Parameters.Clear()

                ' The chosen file becomes the main path for this session even when writing it to
                ' Path failed.
                p_strDraraFenPath = strNewFileName
                If m_ConnectionMain.State = ConnectionState.Open Or m_ConnectionMain.State = ConnectionState.Broken Then
                    m_ConnectionMain.Close()
                End If

                m_ConnectionMain.ConnectionString = p_strConnectionString & p_strDraraFenPath &
                  p_strMainPassword
                Try
                    m_ConnectionMain.Open()
                Catch ex9 As Exception
                    MsgBox("You did not connect to the DraraFenData.mdb database. Contact support@drarafensolutions.example if this continues!", MsgBoxStyle.Critical)
                    Me.Close()
                    Exit Sub
                End Try


            End Try

        End Try

        ' JustDownLoad is optional: any failure, including a missing column or an empty table,
        ' leaves p_shoJustDownLoad unchanged. Val then CShort turn "1" into 1 and blank text into
        ' 0.
        Try
            strSQL = "SELECT JustDownLoad FROM ProgramSettings;"
            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMain)
            m_recSelect.Clear()
            m_daDataAdapter.Fill(m_recSelect)
            strNewCompute = Trim(m_recSelect.Rows(0).Item("JustDownLoad").ToString)
            p_shoJustDownLoad = CShort(Val(strNewCompute))
        Catch ex As Exception

        End Try

        ' A failing select is treated as a missing ExpirationDate column. The catch adds the
        ' column as text and copies each row's License value into it. These two commands have no
        ' Try of their own, so their failures propagate out of Shown.
        strSQL = "SELECT ExpirationDate FROM ProgramSettings;"
        If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        Try
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMain)
            m_recSelect.Clear()
            m_daDataAdapter.Fill(m_recSelect)
        Catch ex As Exception
            strSQL = "ALTER TABLE ProgramSettings ADD COLUMN ExpirationDate char(24);"
            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_commandMain.CommandText = strSQL
            m_commandMain.ExecuteNonQuery()
            strSQL = "UPDATE ProgramSettings SET ExpirationDate = License;"
            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_commandMain.CommandText = strSQL
            m_commandMain.ExecuteNonQuery()

        End Try


        ' Row 0 of ProgramSettings is required. A missing row or column, or a StartDate that CDate
        ' cannot parse, shows the message, and End then terminates the whole process at once.
        strSQL = "SELECT ProgramSettings.* FROM ProgramSettings;"
        If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        Try
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMain)
            m_recSelect.Clear()
            m_daDataAdapter.Fill(m_recSelect)
            strNewCompute = Trim(m_recSelect.Rows(0).Item("NumberOfUsers").ToString)
            p_shoMaxUsers = CShort(Val(strNewCompute))
            p_strAcceptedAgreement = Trim(m_recSelect.Rows(0).Item("AcceptedAgreement").ToString)
            p_strStartDate = Trim(m_recSelect.Rows(0).Item("StartDate").ToString)
            ' A StartDate before the cutoff is replaced with today and flagged, so that
            ' ReadyToClose writes it back.
            If CDate(p_strStartDate) < datStartCheck Then
                p_strStartDate = Today
                m_shoNeedSave = 1
            End If
            ' ExpirationDate is kept as text because ReadyToClose compares it with a fixed string
            ' to detect a record that has never been set up.
            p_strExpirationDate = Trim(m_recSelect.Rows(0).Item("ExpirationDate").ToString)
            p_strDBUpdated = Trim(m_recSelect.Rows(0).Item("DBUpdated").ToString)
            ' The length of CompanyID affects routing in ReadyToClose: an ID under 15 characters
            ' sends the user to the agreement screen.
            p_strCompanyID = Trim(m_recSelect.Rows(0).Item("CompanyID").ToString)
        Catch ex As Exception
            MsgBox("There is a problem accessing the ProgramSettings table. Call support at 555-010-0199", MsgBoxStyle.Critical)
            End
        End Try


        ' If the main file is absent, a sibling copy is restored in its place. The copy's name
        ' drops the last 8 characters of the path and appends "T1.mdb":
        ' "C:\DraraFen\DraraFenData.mdb" gives "C:\DraraFen\DraraFenT1.mdb". Nothing happens when
        ' that copy is absent too.
        If System.IO.File.Exists(p_strDraraFenPath) = False Then

            strMessage = Strings.Left(p_strDraraFenPath,
                                          Len(p_strDraraFenPath) - 8)
            strMessage = strMessage & "T1.mdb"
            If System.IO.File.Exists(strMessage) = True Then
                System.IO.File.Copy(strMessage, p_strDraraFenPath)
            End If
        End If

        ' Looks up the row whose OnlineID equals the company ID just read.
        Try
            strSQL = "SELECT AssignDefault FROM PreferencesOther WHERE OnlineID = ?;"
            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMain)
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strCompanyID)
            m_recSelect.Clear()
            m_daDataAdapter.Fill(m_recSelect)
            If m_recSelect.Rows.Count > 0 Then
                m_strAssignDefault = Trim(m_recSelect.Rows(0).Item("AssignDefault").ToString)
            End If

        Catch ex As Exception
            ' Any query failure falls back to "main".
            m_strAssignDefault = "main"

        End Try
        Cursor.Current = Cursors.Default
        System.Windows.Forms.Application.DoEvents()

        ' Enabling the timer is the last step, and it is what lets ReadyToClose run. Every early
        ' exit above returns before this point. After it, the form waits for a click or for the
        ' first tick, 5000 ms later.
        Timer.Interval = 5000
        Timer.Enabled = True

    End Sub


    ''' <summary>
    ''' The first tick advances automatically; because ReadyToClose disables the timer, its work
    ''' runs only once.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ReadyToClose()

    End Sub

    ''' <summary>
    ''' Saves first-use and StartDate changes to ProgramSettings, makes sure the shortcuts are
    ''' recorded in Path, then closes both connections and opens the agreement or login screen. The
    ''' Enabled check plus the immediate disable make it run once. A later click or tick, including
    ''' one pumped while its message boxes are open, returns at once.
    ''' </summary>
    Private Sub ReadyToClose()
        If Timer.Enabled = False Then
            Exit Sub
        End If
        Timer.Enabled = False
        Dim strSQL As String
        Dim strMonthDue As String
        Dim strNewPath As String = ""
        Dim datNewDueDate As Date

        ' A fixed expiration string marks a record that has not been set up yet. StartDate is
        ' written back unchanged, and the expiration becomes today plus 15 days.
        If p_strExpirationDate = "1/1/2000" Then
            datNewDueDate = DateAdd(DateInterval.Day, 15, Today)
            p_strExpirationDate = datNewDueDate

            ' Takes the month from the start of today's short date string. With a month-first
            ' format, "3/..." gives "3/", whose trailing slash is dropped to leave "3", while
            ' "11/..." gives "11". All five notice columns receive that same month.
            strMonthDue = Today
            strMonthDue = Strings.Left(strMonthDue, 2)
            If Strings.Right(strMonthDue, 1) = "/" Then
                strMonthDue = Strings.Left(strMonthDue, 1)
            End If

            strSQL = "UPDATE ProgramSettings SET StartDate = ?"
            strSQL = strSQL & ", ExpirationDate = ?"
            strSQL = strSQL & ", MonthStopNotice1 = ?"
            strSQL = strSQL & ", MonthStopNotice2 = ?"
            strSQL = strSQL & ", MonthStopNotice3 = ?"
            strSQL = strSQL & ", MonthStopNotice4 = ?"
            strSQL = strSQL & ", MonthStopNotice5 = ?;"

            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_commandMain.CommandText = strSQL
            m_commandMain.Parameters.Clear()
            m_commandMain.Parameters.AddWithValue("@StartDate", p_strStartDate)
            m_commandMain.Parameters.AddWithValue("@ExpirationDate", p_strExpirationDate)
            m_commandMain.Parameters.AddWithValue("@MonthStopNotice1", Trim(strMonthDue))
            m_commandMain.Parameters.AddWithValue("@MonthStopNotice2", Trim(strMonthDue))
            m_commandMain.Parameters.AddWithValue("@MonthStopNotice3", Trim(strMonthDue))
            m_commandMain.Parameters.AddWithValue("@MonthStopNotice4", Trim(strMonthDue))
            m_commandMain.Parameters.AddWithValue("@MonthStopNotice5", Trim(strMonthDue))
            ' Write failures are ignored, and the globals still hold the new values for this
            ' session.
            Try
                m_commandMain.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            m_commandMain.Parameters.Clear()
            ' StartDate was just written, so the separate StartDate save below is skipped.
            m_shoNeedSave = 0
        End If
        ' Saves a StartDate that Shown replaced, when the first-use branch has not already written
        ' it.
        If m_shoNeedSave = 1 Then
            strSQL = "UPDATE ProgramSettings SET StartDate = ?;"
            If m_ConnectionMain.State = ConnectionState.Closed Or m_ConnectionMain.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_commandMain.CommandText = strSQL
            m_commandMain.Parameters.Clear()
            m_commandMain.Parameters.AddWithValue("@StartDate", p_strStartDate)
            Try
                m_commandMain.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            m_commandMain.Parameters.Clear()
        End If
        ' An empty ShortCutCreated means no shortcuts have been recorded. When the column is
        ' missing, the catch adds it with up to three attempts, waiting p_shoTimer before each
        ' retry. strNewPath stays empty in that case, so the shortcuts are created below. Three
        ' failures show the error, close the form and skip routing.
        Try
            strSQL = "SELECT ShortCutCreated FROM Path;"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect.Clear()
            m_daDataAdapter.Fill(m_recSelect)
            strNewPath = Trim(m_recSelect.Rows(0).Item("ShortCutCreated").ToString)
        Catch ex As Exception
            strSQL = "ALTER TABLE Path ADD COLUMN ShortCutCreated CHAR (1);"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                    Call GetConnection3()
                End If
                m_command3.CommandText = strSQL
                Try
                    m_command3.ExecuteNonQuery()
                Catch ex3 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                        Call GetConnection3()
                    End If
                    m_command3.CommandText = strSQL
                    Try
                        m_command3.ExecuteNonQuery()
                    Catch ex4 As Exception
                        MsgBox("DraraFen - Splash Screen - Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "     " & ex4.Message & "   " & ex4.StackTrace & "     strSQL = " & strSQL & "     Please contact support at support@drarafensolutions.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Me.Close()
                        Exit Sub
                    End Try

                End Try

            End Try

        End Try
        ' Recreates both shortcuts, then sets the flag to '1' so later starts skip this step. The
        ' update also gets three attempts, with the same error exit.
        If strNewPath = "" Then
            Dim shopreReq As WshShell
            Dim shortCut As IWshShortcut
            shopreReq = New WshShell

            Dim deskPath As String, startPath As String
            deskPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            startPath = Environment.GetFolderPath(Environment.SpecialFolder.StartMenu)
            shortCut = CType(shopreReq.CreateShortcut(deskPath & "\DraraFen.lnk"), IWshShortcut)
            shortCut.TargetPath = "C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\DraraFen.exe"
            shortCut.IconLocation = shopreReq.ExpandEnvironmentStrings("C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\EyeOfGod4.ico")
            shortCut.Save()
            shortCut = CType(shopreReq.CreateShortcut(startPath & "\DraraFen.lnk"), IWshShortcut)
            shortCut.TargetPath = "C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\DraraFen.exe"
            shortCut.IconLocation = shopreReq.ExpandEnvironmentStrings("C:\DraraFen\Application\Application Files\DraraFen_1_0_0_0\EyeOfGod4.ico")
            shortCut.Save()
            strSQL = "UPDATE Path SET ShortCutCreated = '1';"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                Call GetConnection3()
            End If
            m_command3.CommandText = strSQL
            Try
                m_command3.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                    Call GetConnection3()
                End If
                m_command3.CommandText = strSQL
                Try
                    m_command3.ExecuteNonQuery()
                Catch ex3 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                        Call GetConnection3()
                    End If
                    m_command3.CommandText = strSQL
                    Try
                        m_command3.ExecuteNonQuery()
                    Catch ex4 As Exception
                        MsgBox("DraraFen - Splash Screen - Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "     " & ex4.Message & "   " & ex4.StackTrace & "     strSQL = " & strSQL & "     Please contact support at support@drarafensolutions.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Me.Close()
                        Exit Sub
                    End Try

                End Try

            End Try

        End If
        ' Both connections close before either next screen opens.
        If m_ConnectionMain.State = ConnectionState.Open Or m_ConnectionMain.State = ConnectionState.Broken Then
            m_ConnectionMain.Close()
        End If
        If m_Connection3.State = ConnectionState.Open Or m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If
        ' An agreement value other than "1", or a company ID shorter than 15 characters, sets
        ' p_shoFirstTime and opens the agreement screen; otherwise the login screen opens. In both
        ' cases the new form is shown before this one closes.
        If p_strAcceptedAgreement <> "1" Or Len(p_strCompanyID) < 15 Then
            p_shoFirstTime = 1
            FrmAgreement.Show()
            Me.Close()
        Else
            FrmLogin.Show()
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' A Broken connection is closed first because Open is valid only from the Closed state. If
    ''' Open fails, a message is shown, the form closes and m_shoCloseForm is set to 1.
    ''' </summary>
    Private Sub GetConnection3()
        ' Routine to check if Path.mdb connection is busy.
        Dim strMessage As String
        Dim shoTrys As Short
        Dim strSupport As String

        strSupport = "For further help, contact support:" & vbCr & vbCr
        strSupport = strSupport & "support@drarafensolutions.example" & vbCr & "(555) 010-0199"
        ' Any failure in the Close or Open below jumps to L0, which reports it and closes the
        ' form.
        On Error GoTo L0
        If m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If

        ' Opens only from Closed; an already open connection is left as it is, so repeated calls
        ' do no extra work.
        If m_Connection3.State = ConnectionState.Closed Then
            m_Connection3.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        shoTrys = shoTrys + 1
        If shoTrys < 8 Then
            ' Resume
        End If

        Cursor.Current = Cursors.Default
        ' The same message is shown for every failure, whatever its cause.
        strMessage = "Unable to locate the Path.mdb database.   This database must be"
        strMessage = strMessage & " located at C:\DraraFen\Path.mdb in order for"
        strMessage = strMessage & " DraraFen to run!   Make sure that the Path.mdb"
        strMessage = strMessage & " database is in the correct location and"
        strMessage = strMessage & " restart the program.   DraraFen will now close."
        strMessage = strMessage & vbCr & vbCr
        strMessage = strMessage & strSupport
        MsgBox(strMessage, MsgBoxStyle.Critical)
        Me.Close()
        ' The flag is set after Close, and Shown checks it only after its first call.
        m_shoCloseForm = 1
        Exit Sub
    End Sub
    ''' <summary>
    ''' Scales the form and its controls by the stored width and height ratios, then centres the
    ''' form on the primary screen. A ratio of 0 is treated as 1, and when both ratios are 1 nothing
    ''' changes.
    ''' </summary>
    Private Sub SetResolution()
        Dim intHeight As Integer
        Dim intWidth As Integer
        Dim dblWidthPer As Double
        Dim dblHeightPer As Double
        Dim shoTemp As Short

        ' The screen size is used only for centring at the end.
        Dim theSize As Size = SystemInformation.PrimaryMonitorSize
        intHeight = theSize.Height
        intWidth = theSize.Width

        dblWidthPer = p_dblWidthPer
        dblHeightPer = p_dblHeightPer
        If dblWidthPer = 0 Then
            dblWidthPer = 1
        End If
        If dblHeightPer = 0 Then
            dblHeightPer = 1
        End If
        ' For example, ratios of 1.25 wide and 1.2 high turn a 400 by 300 form into 500 by 360.
        If dblWidthPer <> 1 Or dblHeightPer <> 1 Then
            Me.Height = CInt(Me.Height * dblHeightPer)
            Me.Width = CInt(Me.Width * dblWidthPer)
            ' Top-level controls are moved and resized by both ratios, and their fonts scale by
            ' the height ratio, rounded to a whole point size: 9 × 1.2 = 10.8 becomes 11. A
            ' TableLayoutPanel is only moved here; the next two loops handle its contents.
            For Each ctl As System.Windows.Forms.Control In Me.Controls
                If UCase(ctl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.TABLELAYOUTPANEL" Then
                    shoTemp = CShort(ctl.Font.Size * dblHeightPer)
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, shoTemp, (ctl.Font.Style))
                End If
                ctl.Location = New System.Drawing.Point(CInt((ctl.Location.X * dblWidthPer)), CInt((ctl.Location.Y * dblHeightPer)))
                If UCase(ctl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.TABLELAYOUTPANEL" Then
                    ctl.Height = CInt((ctl.Height * dblHeightPer))
                    ctl.Width = CInt((ctl.Width * dblWidthPer))
                End If
                System.Windows.Forms.Application.DoEvents()

            Next
            ' Children of MainLayoutPanel get the same treatment, and any nested TableLayoutPanel
            ' is only moved.
            For Each ctl As System.Windows.Forms.Control In Me.MainLayoutPanel.Controls
                If UCase(ctl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.TABLELAYOUTPANEL" Then
                    shoTemp = CShort(ctl.Font.Size * dblHeightPer)
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, shoTemp, (ctl.Font.Style))
                End If
                ctl.Location = New System.Drawing.Point(CInt((ctl.Location.X * dblWidthPer)), CInt((ctl.Location.Y * dblHeightPer)))
                If UCase(ctl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.TABLELAYOUTPANEL" Then
                    ctl.Height = CInt((ctl.Height * dblHeightPer))
                    ctl.Width = CInt((ctl.Width * dblWidthPer))
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' In DetailsLayoutPanel every child is resized, including any TableLayoutPanel, though
            ' a nested panel keeps its font.
            For Each ctl As System.Windows.Forms.Control In Me.DetailsLayoutPanel.Controls
                If UCase(ctl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.TABLELAYOUTPANEL" Then
                    shoTemp = CShort(ctl.Font.Size * dblHeightPer)
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, shoTemp, (ctl.Font.Style))
                End If
                ctl.Location = New System.Drawing.Point(CInt((ctl.Location.X * dblWidthPer)), CInt((ctl.Location.Y * dblHeightPer)))

                ctl.Height = CInt((ctl.Height * dblHeightPer))
                ctl.Width = CInt((ctl.Width * dblWidthPer))
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Centring example: on a screen 1080 pixels high, a form 360 high gets Top = 540 - 180
            ' = 360.
            Me.Top = intHeight / 2 - Me.Height / 2
            Me.Left = intWidth / 2 - Me.Width / 2

        End If


    End Sub

    ''' <summary>
    ''' Opens the main connection when it is Closed, closing a Broken one first; an open connection
    ''' is left alone.
    ''' </summary>
    Private Sub GetConnection()
        ' Routine to check if Access.mdb connection is busy.
        Dim shoTrys As Short
        Dim strMessage As String
        Dim X As Microsoft.VisualBasic.MsgBoxResult
        Dim style As MsgBoxStyle
        Dim title As String
        ' On Error GoTo L0
        If m_ConnectionMain.State = ConnectionState.Broken Then
            m_ConnectionMain.Close()
        End If

        ' A failure in Open is not caught in this routine and propagates to the caller, inside its
        ' Try if there is one.
        If m_ConnectionMain.State = ConnectionState.Closed Then
            m_ConnectionMain.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        shoTrys = shoTrys + 1
        If shoTrys < 10 Then
            ' Resume
        End If

        Cursor.Current = Cursors.Default
        ' Yes returns with the wait cursor shown and makes no further Open attempt; No shows a
        ' final message and closes the form.
        strMessage = "Your local server is busy. Do you want to try to reconnect?"

        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        title = "Server Busy - Retry?"

        ' Display the message box.
        X = MsgBox(strMessage, style, title)
        If X = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Resume
        End If

    End Sub

End Class
