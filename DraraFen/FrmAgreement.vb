' A license agreement screen that also registers the user before the agreement can be accepted. On
' Register, the code builds an online ID, writes it and a 15-day expiration to the local settings,
' inserts the user into the online table RPSUsers, and then updates the local CompanyInfo table.
' Accept and Decline only act once registration has enabled them. Both buttons close the form, and
' FormClosed decides whether to return to the login screen or end the whole application. Three OLE
' DB connections are opened lazily by matching GetConnection routines and are all closed again on
' Shown and on close.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math
Imports System.Threading
Imports Microsoft.Office.Interop

Public Class FrmAgreement
    ''' <summary>
    ''' The local database connection, built from the global connection string, path and password;
    ''' m_command runs all ProgramSettings and CompanyInfo statements on it.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' The online registration database connection, used only through m_command4 for the RPSUsers
    ''' insert.
    ''' </summary>
    Dim m_Connection4 As New OleDbConnection(p_strOnlinePath4)
    ''' <summary>
    ''' A second local database connection, read only by GetCompanyID to load the LicenseCodes
    ''' table.
    ''' </summary>
    Dim m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    Dim m_command As New OleDbCommand("", m_Connection)
    Dim m_command4 As New OleDbCommand("", m_Connection4)
    Dim m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Reused for each LicenseCodes read; GetCompanyID clears it before filling so rows from
    ''' earlier reads do not pile up.
    ''' </summary>
    Dim m_recSelect1 As DataTable = New DataTable
    ''' <summary>
    ''' 1 means the user accepted and the login screen should open on close; any other value,
    ''' including the default 0, makes FormClosed end the application.
    ''' </summary>
    Dim m_shoWhereToGo As Int16

    ''' <summary>
    ''' Every close path ends here, so the flags set before Me.Close decide the outcome. For
    ''' example, a failed connection sets m_shoWhereToGo to 0, and this handler then reaches End
    ''' whatever the internet flag holds.
    ''' </summary>
    Private Sub FrmAgreement_FormClosed( _
    ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles MyBase.FormClosed

        ' A zero internet flag ends the whole application before connections are closed or the
        ' login screen is considered.
        If p_shoHasInternet4 = 0 Then
            End
        End If

        'CLOSE CONNECTIONS
        CloseConnections()

        'AFTER THIS SCREEN CLOSES...
        If m_shoWhereToGo = 1 Then
            'IF USER ACCEPTED THE AGREEMENT...
            'GO BACK TO LOGIN SCREEN...
            p_strFromScreen = "splash"

            CloseConnections()
            ' The splash value in p_strFromScreen tells the login screen where it was opened from.
            FrmLogin.Show()

        Else
            'IF USER DECLINED THE AGREEMENT - CLOSE DRARAFEN...
            End
        End If

    End Sub

    ''' <summary>
    ''' Accept is enabled only after a successful registration. Setting m_shoWhereToGo first means
    ''' FormClosed opens the login screen once Me.Close runs.
    ''' </summary>
    Private Sub CmdAccept_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles cmdAccept.Click

        m_shoWhereToGo = 1

        ' This statement has no WHERE clause, so it sets the two flags on every ProgramSettings
        ' row.
        Dim strSql As String = "UPDATE ProgramSettings SET AcceptedAgreement = '1',"
        strSql = strSql & " JustDownLoad = '1';"

        ' GetConnection either opens the connection or closes the form after the user gives up;
        ' either way the command below runs next.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = strSql
        m_command.ExecuteNonQuery()
        ' The in-memory globals are kept in step with the values just written, so later screens do
        ' not need to read them back.
        p_shoJustDownLoad = 1
        p_strAcceptedAgreement = "1"

        'IF USER ACCEPTED THE AGREEMENT - CLOSE THIS SCREEN...
        Me.Close()
    End Sub

    Private Sub CmdDecline_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles cmdDecline.Click

        'IF USER DECLINES THE AGREEMENT - CLOSE THIS SCREEN...
        Me.Close()

    End Sub

    ''' <summary>
    ''' Marking the link visited before Process.Start means it shows as visited even when the
    ''' browser fails to open and the catch shows the error.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Change the color of the link text by setting LinkVisited
            ' to true.
            Me.LinkLabel1.LinkVisited = True
            'Call the Process.Start method to open the default browser
            'with a URL:
            System.Diagnostics.Process.Start("http://www.vendor.example/usermanual.html")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Opens m_Connection if it is closed, closing a broken one first so that it can be reopened.
    ''' Errors are retried silently several times before the user is asked whether to keep trying.
    ''' </summary>
    Private Sub GetConnection()

        'MAKE SURE CONNECTION IS OPEN

        On Error GoTo HandleErr

        ' A Broken connection cannot be opened again until it has been closed.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

HandleErr:
        ' A local declared without an initializer keeps its value between passes through the
        ' handler in the same call. The count therefore rises on each failure, and the first nine
        ' failures Resume at the failing statement without a prompt.
        Dim intButtonPress As Int16
        intButtonPress = intButtonPress + 1
        If intButtonPress < 10 Then
            Resume
        End If

        'FAILED TO CONNECT...
        Cursor.Current = Cursors.Default
        Dim strMsg As String
        Dim intStyle As Microsoft.VisualBasic.MsgBoxStyle
        Dim strTitle As String
        Dim lngHelpContext As Long
        Dim ans As Microsoft.VisualBasic.MsgBoxResult

        strMsg = "Your local server is busy. Do you want to try to reconnect?"
        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"

        ans = MsgBox(strMsg, intStyle, strTitle)
        ' Choosing No sets the outcome to 0 and closes the form, so FormClosed ends the
        ' application. Choosing Yes resumes the failed Open for as long as the user keeps
        ' agreeing.
        If ans = MsgBoxResult.No Then
            'LET USER KNOW...
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as GetConnection but for the online connection, with a message that asks
    ''' for an internet connection when the user gives up.
    ''' </summary>
    Private Sub GetConnection4()

        'MAKE SURE CONNECTION IS OPEN

        On Error GoTo HandleErr

        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If

        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

HandleErr:
        Dim intButtonPress As Int16
        intButtonPress = intButtonPress + 1
        If intButtonPress < 10 Then
            Resume
        End If

        'FAILED TO CONNECT...
        Cursor.Current = Cursors.Default
        Dim strMsg As String
        Dim intStyle As Microsoft.VisualBasic.MsgBoxStyle
        Dim strTitle As String
        Dim lngHelpContext As Long
        Dim ans As Microsoft.VisualBasic.MsgBoxResult

        strMsg = "Online server is busy. Do you want to try to reconnect?"
        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"

        ans = MsgBox(strMsg, intStyle, strTitle)
        If ans = MsgBoxResult.No Then
            'LET USER KNOW...
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' All three connections start closed, so this close call only matters if an earlier handler
    ''' opened one. DoEvents lets the form finish painting first.
    ''' </summary>
    Private Sub FrmAgreement_Shown( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Shown

        Application.DoEvents()

        'BEGIN PROGRAM

        'CLOSE CONNECTIONS
        CloseConnections()

    End Sub 'BEGINPROGRAM

    ''' <summary>
    ''' Only Open or Broken connections are closed; a connection that is already closed is left
    ''' untouched.
    ''' </summary>
    Private Sub CloseConnections()

        'CLOSE CONNECTIONS
        If m_Connection.State = ConnectionState.Open Or _
        m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection4.State = ConnectionState.Open Or _
        m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or _
        m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub 'CLOSECONNECTIONS

    ''' <summary>
    ''' Scaling runs in Load so that the form is resized and centred before it is first shown.
    ''' </summary>
    Private Sub FrmAgreement_Load( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        SetResolution()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Scales the form, its top-level controls and their fonts by the global width and height
    ''' factors, then centres the form on the primary monitor.
    ''' </summary>
    Private Sub SetResolution()
        Dim dblWidthPer As Double
        Dim dblHeightPer As Double

        Dim sizeCurResolution As Size = SystemInformation.PrimaryMonitorSize

        Dim intHeight As Integer = sizeCurResolution.Height
        Dim intWidth As Integer = sizeCurResolution.Width

        dblWidthPer = p_dblWidthPer
        dblHeightPer = p_dblHeightPer
        ' A factor of 0 means the global was never set, so it is treated as 1. When both factors
        ' are 1, nothing is rescaled.
        If dblWidthPer = 0 Then
            dblWidthPer = 1
        End If
        If dblHeightPer = 0 Then
            dblHeightPer = 1
        End If

        If dblWidthPer <> 1 Or dblHeightPer <> 1 Then
            Me.Height = Me.Height * dblHeightPer
            Me.Width = Me.Width * dblWidthPer
            Dim s As Control
            Dim newFont As Int16
            For Each s In Me.Controls
                ' Panels and group boxes keep their font size but are still moved and resized.
                ' Only controls directly on the form are visited, not the children inside
                ' containers.
                If UCase(s.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(s.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' The scaled size is stored in an Int16, so it is rounded to a whole point;
                    ' for example, 8.25 at factor 1.25 gives 10.3125, which becomes 10.
                    newFont = s.Font.Size * dblHeightPer
                    s.Font = New Font(s.Font.FontFamily, newFont, s.Font.Style)
                End If
                s.Location = New Point(s.Location.X * dblWidthPer, s.Location.Y * dblHeightPer)
                s.Height = s.Height * dblHeightPer
                s.Width = s.Width * dblWidthPer
                Application.DoEvents()
            Next

            ' Centring uses the full monitor size rather than the working area.
            Me.Top = intHeight / 2 - Me.Height / 2
            Me.Left = intWidth / 2 - Me.Width / 2

        End If

    End Sub 'SETRESOLUTION

    ''' <summary>
    ''' Checks the form input, builds the online ID, registers the user online, stores the details
    ''' locally, then locks the fields and enables Accept and Decline.
    ''' </summary>
    Private Sub CmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click

        Dim strSql As String


        'PUT PROGRAM IN REGISTRATION MODE
        'SEE IF USER ENTERED ANY DATA IN IMPORTANT FIELDS!
        Dim astrFields(10) As String
        Dim intI, intJ, intStart, intLen As Int16
        Dim strFieldContents, strChar, strNewString, strHold As String
        Dim strRecord1, strRecord2, strRecord3, strRecord4, strRecord8 As String
        Dim strContactEmail As String
        Dim strRecord10 As String
        Dim strCompanyRecord As String
        Dim strRecordID As String = ""
        Dim datNowGMT As Date
        Dim strNow As String
        datNowGMT = Now.ToUniversalTime
        strNow = Trim(datNowGMT)


        'CHECK USER HAS ENTERED NEEDED INFORMATION...

        txtCompanyName.Text = Trim(txtCompanyName.Text)
        txtCompanyContact.Text = Trim(txtCompanyContact.Text)
        txtCompanyAddress1.Text = Trim(txtCompanyAddress1.Text)
        txtCompanyAddress2.Text = Trim(txtCompanyAddress2.Text)
        txtCompanyPhone1.Text = Trim(txtCompanyPhone1.Text)
        txtCompanyEmail.Text = Trim(txtCompanyEmail.Text)
        txtCompanyEmail1.Text = Trim(txtCompanyEmail1.Text)
        txtAffiliation.Text = Trim(txtAffiliation.Text)

        If txtCompanyName.Text = "" Then
            MsgBox("You need to enter your business/company name!", MsgBoxStyle.Critical)
            txtCompanyName.Focus()
            Exit Sub
        End If
        If txtCompanyContact.Text = "" Then
            MsgBox("You need to enter your contact name!", MsgBoxStyle.Critical)
            txtCompanyContact.Focus()
            Exit Sub
        End If
        If txtCompanyAddress1.Text = "" Then
            MsgBox("You need to enter your mailing address!", MsgBoxStyle.Critical)
            txtCompanyAddress1.Focus()
            Exit Sub
        End If
        ' City, state and zip must be at least 11 characters. GetCompanyID relies on this, because
        ' it reads the zip from the last 10 characters.
        If Len(txtCompanyAddress2.Text) < 11 Then
            MsgBox("You need to enter your city, state, zip!", MsgBoxStyle.Critical)
            txtCompanyAddress2.Focus()
            Exit Sub
        End If
        If txtCompanyPhone1.Text = "" Then
            MsgBox("You need to enter your phone number!", MsgBoxStyle.Critical)
            txtCompanyPhone1.Focus()
            Exit Sub
        End If
        If txtCompanyEmail.Text = "" Then
            MsgBox("You need to enter your email address!", MsgBoxStyle.Critical)
            txtCompanyEmail.Focus()
            Exit Sub
        End If
        If txtCompanyEmail1.Text = "" Then
            MsgBox("You need to re-confirm your email address!", MsgBoxStyle.Critical)
            txtCompanyEmail1.Focus()
            Exit Sub
        End If
        ' The comparison is case-sensitive, so two addresses that differ only in case are
        ' rejected.
        If txtCompanyEmail.Text <> txtCompanyEmail1.Text Then
            MsgBox("Your email addresses do not match!", MsgBoxStyle.Critical)
            txtCompanyEmail.Focus()
            Exit Sub
        End If

        'USER INPUT IS PASSED TO OUR SQL STATEMENTS AS PARAMETERS
        'SO SINGLE QUOTES IN IT DO NOT UPSET THEM AFTERWARD...
        Cursor.Current = Cursors.WaitCursor
        ' Register is disabled before the slow work starts so that a second click cannot create a
        ' second ID.
        cmdRegister.Enabled = False
        ' Must run before the parameters are filled in, because it replaces p_strCompanyID and
        ' p_strExpirationDate, and both are read below.
        GetCompanyID()

        astrFields(1) = Trim(txtCompanyName.Text)
        astrFields(2) = Trim(txtCompanyContact.Text)
        astrFields(3) = Trim(txtCompanyAddress1.Text)
        astrFields(4) = Trim(txtCompanyAddress2.Text)
        astrFields(5) = Trim(txtCompanyPhone1.Text)
        astrFields(6) = Trim(txtCompanyEmail.Text)
        astrFields(7) = Trim(txtAffiliation.Text)

        strRecord1 = astrFields(1)
        strRecord2 = astrFields(2)
        strRecord3 = astrFields(3)
        strRecord4 = astrFields(4)
        strRecord8 = astrFields(5)
        strContactEmail = astrFields(6)
        strRecord10 = astrFields(7)

        'CREATE "ADDED TO RPSUSERS" SQL STATEMENT 
        strSql = "INSERT INTO RPSUsers ("
        ' OLE DB matches ? placeholders by position, so the AddWithValue calls below must stay in
        ' the same order as these columns. InfoChanged, NewCustomer and RPdb1 are literals and
        ' take no parameter.
        strSql = strSql & "CompanyID, CompanyName, CompanyContact, CompanyAddress1,"
        strSql = strSql & " CompanyAddress2, CompanyPhone, CompanyEmail,"
        strSql = strSql & " Affiliation, DateOfUpdate, InfoChanged,"
        strSql = strSql & " StartDate, AppVersion, ExpirationDate, NewCustomer,"
        strSql = strSql & " OnlineID, OnlineName1, RPdb1"
        strSql = strSql & ") VALUES ("
        strSql = strSql & "?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " True,"

        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " ?,"
        strSql = strSql & " True"
        strSql = strSql & ", ?"
        strSql = strSql & ", ?"
        strSql = strSql & ", '1'"
        strSql = strSql & ");"

        'CHECK INTERNET
        CheckInternet4()

        ' If CheckInternet4 found no connection it has already closed the form, which ends the
        ' application through FormClosed.
        If m_Connection4.State = ConnectionState.Closed Or _
        m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If

        m_command4.CommandText = strSql
        m_command4.Parameters.Clear()
        ' The generated ID fills both CompanyID and OnlineID, and the company name fills both
        ' CompanyName and OnlineName1.
        m_command4.Parameters.AddWithValue("?", CStr(p_strCompanyID))
        m_command4.Parameters.AddWithValue("?", strRecord1)
        m_command4.Parameters.AddWithValue("?", strRecord2)
        m_command4.Parameters.AddWithValue("?", strRecord3)
        m_command4.Parameters.AddWithValue("?", strRecord4)
        m_command4.Parameters.AddWithValue("?", strRecord8)
        m_command4.Parameters.AddWithValue("?", strContactEmail)
        m_command4.Parameters.AddWithValue("?", strRecord10)
        m_command4.Parameters.AddWithValue("?", CStr(Today))
        ' p_strStartDate must parse as a date; CDate throws on text that does not.
        m_command4.Parameters.AddWithValue("?", CStr(CDate(p_strStartDate)))
        m_command4.Parameters.AddWithValue("?", CStr(p_strVersion))
        m_command4.Parameters.AddWithValue("?", CStr(p_strExpirationDate))
        m_command4.Parameters.AddWithValue("?", CStr(p_strCompanyID))
        m_command4.Parameters.AddWithValue("?", strRecord1)
        m_command4.ExecuteNonQuery()
        m_command4.Parameters.Clear()

        ' Builds a record key from the UTC date and time text by removing spaces, colons and
        ' slashes, then appends the computer number.
        intLen = Len(strNow)
        For intI = 1 To intLen
            strHold = Mid$(strNow, intI, 1)
            If strHold <> " " And _
            strHold <> ":" And _
            strHold <> "/" Then
                strRecordID = strRecordID & strHold
            End If
        Next intI
        ' The key changes only once per second, so the pause below keeps a key built straight
        ' afterwards from matching this one.
        strCompanyRecord = strRecordID & p_strComputerNumber
        'MAKE SURE strCompanyRecord IS UNIQUE!!!!
        System.Threading.Thread.Sleep(1100)

        'UPDATE COMPANYINFO TABLE WITH USER INPUT...
        strSql = "UPDATE CompanyInfo SET"
        ' This statement has no WHERE clause, so every CompanyInfo row receives the new details,
        ' the online ID and the record key.
        strSql = strSql & " Company_Name = ?"
        strSql = strSql & ", Company_Contact = ?"
        strSql = strSql & ", Company_Address1 = ?"
        strSql = strSql & ", Company_Address2 = ?"
        strSql = strSql & ", Company_Phone1 = ?"
        strSql = strSql & ", Company_Email = ?"

        strSql = strSql & ", Affiliation = ?"
        'ONLINE ID
        strSql = strSql & ", OnlineID = ?"
        'UPDATE "RECORDID" SO USER DOESN'T ASK FOR DEMO...
        strSql = strSql & ", RecordID = ?"
        strSql = strSql & ";"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = strSql
        m_command.Parameters.Clear()
        m_command.Parameters.AddWithValue("?", strRecord1)
        m_command.Parameters.AddWithValue("?", strRecord2)
        m_command.Parameters.AddWithValue("?", strRecord3)
        m_command.Parameters.AddWithValue("?", strRecord4)
        m_command.Parameters.AddWithValue("?", strRecord8)
        m_command.Parameters.AddWithValue("?", strContactEmail)
        m_command.Parameters.AddWithValue("?", strRecord10)
        m_command.Parameters.AddWithValue("?", CStr(p_strCompanyID))
        ' A non-empty RecordID is what marks the install as registered rather than a demo.
        m_command.Parameters.AddWithValue("?", strCompanyRecord)
        m_command.ExecuteNonQuery()
        m_command.Parameters.Clear()


        'UPDATE PROGRAM SETTINGS WITH NEW COMPANY ID!
        strSql = "UPDATE ProgramSettings SET CompanyID = '" & p_strCompanyID & "';"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = strSql
        m_command.ExecuteNonQuery()

        ' Locking the fields stops a second registration with edited details, and enabling Accept
        ' and Decline moves the user on to the agreement.
        txtCompanyName.Enabled = False
        txtCompanyContact.Enabled = False
        txtCompanyAddress1.Enabled = False
        txtCompanyAddress2.Enabled = False
        txtCompanyPhone1.Enabled = False
        txtCompanyEmail.Enabled = False
        txtCompanyEmail1.Enabled = False
        txtAffiliation.Enabled = False
        cmdRegister.Enabled = False

        MsgBox("Your software has been registered. You can update your registration information in the Licensing Screen or in the Preferences Screen. Now read and Accept or Decline the License Agreement.", MsgBoxStyle.Information)
        cmdAccept.Enabled = True
        cmdDecline.Enabled = True
        Cursor.Current = Cursors.Default

    End Sub 'REGISTER

    ''' <summary>
    ''' Builds the online ID from a random license code plus a prefix made from the company name,
    ''' zip and current time. It also sets a 15-day expiration and saves both values to
    ''' ProgramSettings.
    ''' </summary>
    Private Sub GetCompanyID()

        Dim strCompanyID As String = ""
        Dim strSql As String = "SELECT LicenseCode FROM LicenseCodes;"

        ' Create a DataAdapter based on the above SQL string.
        If m_ConnectionW.State = ConnectionState.Closed Or _
        m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If


        ' The adapter opens and closes the connection itself if needed, but GetConnectionW has
        ' already opened it here.
        m_daDataAdapter = New OleDbDataAdapter( _
        strSql, m_ConnectionW)
        ' Fill the DataTable.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        Randomize()
        Dim intReportRandom As Integer

        ' Picks a value from 1 to 1049, used as a zero-based row index from 0 to 1048, so
        ' LicenseCodes must hold at least 1049 rows.
        intReportRandom = Int((1049 * Rnd()) + 1)
        p_strCompanyID = Trim(m_recSelect1.Rows(intReportRandom - 1).Item("LicenseCode").ToString)

        'CREATE FIRST "PART" OF ONLINE ID

        Dim strAddress As String
        Dim lngZ As Long
        Dim strChar As String
        Dim intFlag As Int16
        Dim strNewCode As String

        ' Takes the zip code from the end of the city line. For text ending in 12345-6789, the
        ' last 10 characters contain a dash, so the first 5 are taken, giving 12345. For ABCDEF
        ' 12345, the last 10 have no dash and the last 5 give 12345.
        strAddress = txtCompanyAddress2.Text
        If Len(strAddress) > 10 Then
            strAddress = VB.Right(strAddress, 10)
            If InStr(strAddress, "-") > 0 Then
                strAddress = VB.Left(strAddress, 5)
            End If
            strAddress = VB.Right(strAddress, 5)
        End If
        ' Text of 10 characters or fewer skips the branch above, so only its first 5 are kept
        ' here; AB 12345 becomes AB 12.
        If Len(strAddress) > 5 Then
            strAddress = VB.Left(strAddress, 5)
        End If
        strAddress = Trim(strAddress)
        strNewCode = VB.Left(txtCompanyName.Text, 1) & strAddress
        ' Concatenating Today and TimeOfDay appends their culture-formatted text, so separators
        ' such as slashes, colons and spaces enter the code and are replaced just below.
        strNewCode = strNewCode & Today & TimeOfDay

        'REMOVE ANY BAD CHARACTERS FROM "strNewCode"...
        For lngZ = 1 To Len(strNewCode)
            ' Any character that is not an ASCII letter or digit becomes A, so the prefix length
            ' matches the length of strNewCode.
            strChar = Mid$(strNewCode, lngZ, 1)
            intFlag = 0
            If Asc(strChar) > 64 And Asc(strChar) < 91 Then
                intFlag = 1
            End If
            If Asc(strChar) > 96 And Asc(strChar) < 123 Then
                intFlag = 1
            End If
            If Asc(strChar) > 47 And Asc(strChar) < 58 Then
                intFlag = 1
            End If
            If intFlag = 0 Then
                strChar = "A"
            End If
            strCompanyID = strCompanyID & strChar
        Next

        'CHECK LENGTH OF FIRST PART OF NEW ONLINE ID...
        If Len(strCompanyID) > 22 Then
            ' The prefix is capped at 22 characters before the license code is appended.
            strCompanyID = VB.Left(strCompanyID, 22)
        End If

        'CREATE ONLINE ID
        p_strCompanyID = strCompanyID & p_strCompanyID
        ' The final ID is the cleaned prefix followed by the trimmed license code.
        p_strCompanyID = Trim(p_strCompanyID)

        'CREATE 15 DAY EXPIRATION DATE FOR DEMO
        Dim Due_date As Date = DateAdd(DateInterval.Day, _
        15, Today)
        ' The assignment converts the date to text in the current culture's format, and this text
        ' is what gets stored.
        p_strExpirationDate = Due_date

        'UPDATE PROGRAM SETTINGS EXPIRATION DATE AND COMPANYID
        strSql = "UPDATE ProgramSettings SET CompanyID = '" & p_strCompanyID & "'"
        ' The values are concatenated into the SQL rather than passed as parameters. With no WHERE
        ' clause, every settings row gets them.
        strSql = strSql & ", ExpirationDate = '" & p_strExpirationDate & "';"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = strSql
        m_command.ExecuteNonQuery()

    End Sub 'GetCompanyID

    ''' <summary>
    ''' Works the same way as GetConnection but for the LicenseCodes connection, naming that
    ''' database in its messages.
    ''' </summary>
    Private Sub GetConnectionW()

        'MAKE SURE CONNECTION IS OPEN

        On Error GoTo HandleErr

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

HandleErr:
        Dim intButtonPress As Int16
        intButtonPress = intButtonPress + 1
        If intButtonPress < 10 Then
            Resume
        End If

        'FAILED TO CONNECT...
        Cursor.Current = Cursors.Default
        Dim strMsg As String
        Dim intStyle As Microsoft.VisualBasic.MsgBoxStyle
        Dim strTitle As String
        Dim lngHelpContext As Long
        Dim ans As Microsoft.VisualBasic.MsgBoxResult

        strMsg = "Your local server (DraraFenW.mdb) is busy. Do you want to try to reconnect?"
        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"

        ans = MsgBox(strMsg, intStyle, strTitle)
        If ans = MsgBoxResult.No Then
            'LET USER KNOW...
            MsgBox("You have failed to connect to your local database (local W). DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Pings three hosts in turn and stops at the first reply. If none replies, it clears the
    ''' global internet flag and closes the form, which ends the application.
    ''' </summary>
    Private Sub CheckInternet4()

        'CHECK INTERNET CONNECTION
        Dim astrWebsites(3) As String
        Dim ashoIsOK(3) As Int16
        Dim shoI As Int16

        'COMPANY DATABASE #4 - NOT ON THIRD PARTY SERVER
        astrWebsites(1) = "www.google.com"
        astrWebsites(2) = "www.yahoo.com"
        astrWebsites(3) = "www.vendor.example"
        ' Arrays are indexed from 1 to 3; slot 0 is never used.
        For shoI = 1 To 3
            Try
                'See If you can get a ping from the remote Host
                If My.Computer.Network.Ping(astrWebsites(shoI)) Then
                    ashoIsOK(shoI) = 1
                    ' Setting the counter to 3 makes Next step it to 4, which ends the loop after
                    ' the first host that answers.
                    shoI = 3
                Else
                    ashoIsOK(shoI) = 0
                End If
            Catch ex As Exception
                ashoIsOK(shoI) = 0
            End Try
        Next
        ' Slot 1 holds the total number of hosts that replied, so any value above zero means at
        ' least one ping succeeded.
        ashoIsOK(1) = ashoIsOK(1) + ashoIsOK(2) + ashoIsOK(3)
        If ashoIsOK(1) > 0 Then
            p_shoHasInternet4 = 1
            'GO AHEAD AND LOAD THIS SCREEN
        Else
            ' With the flag at 0, Me.Close raises FormClosed, which ends the application before
            ' anything else runs.
            p_shoHasInternet4 = 0
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", MsgBoxStyle.Critical)
            Me.Close()
        End If

    End Sub 'CHECKINTERNET4

End Class
