' Lists each user of the current company, plus four fixed buckets, with their summed collection
' and judgment balances and account counts, and lets the operator move a chosen number of accounts
' from one name to another. Showing the form runs PopulateList, which fills two parallel list
' boxes through the main OleDb connection. Clicking lstMain sets the source name in lblUserName;
' clicking lstTransfer sets the target in lblName and enables the transfer button, which reassigns
' accounts in Payment1 and Judgment and then rebuilds the lists. The GetConnection helpers retry a
' failed open before asking the user whether to continue, and Load rescales the controls by shared
' width and height factors.
Imports System.Data.OleDb

Public Class FrmBulk

#Region "Module Level Object Declarations"
    'ADO OBJECT DECLARATIONS'
    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword) '''PROD'''
    ''' <summary>
    ''' DB1 to DB5 each take one entry of p_strOnlinePathDB. In this form they are only opened by
    ''' their own GetConnectionDBn helper and closed by CloseConnections.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' CmdTransferAccounts_Click reuses this command for each UPDATE by swapping CommandText. The
    ''' DBn and UserDBn commands share the matching DBn connection.
    ''' </summary>
    Private m_command As New OleDbCommand("", m_Connection)
    Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    Private m_commandUserDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandUserDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandUserDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandUserDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandUserDB5 As New OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' A new adapter is created for each query. The DataTables below are reused and cleared before
    ''' each Fill so rows from the previous query don't pile up: m_recSelect1 holds user names,
    ''' m_recSelectVal holds the balances for one name, and m_recSelectA holds the judgment accounts
    ''' for one name.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelectA As New DataTable
    Private m_recSelectVal As New DataTable

    '**********************************************************************************'
    'VARIABLE DECLARATIONS'
    Private m_strSQL As String
    Private m_shoOnline As Short
    Private m_shoFirstTime As Short
    ''' <summary>
    ''' Last lstMain text clicked. LstMain_Click compares against it to tell a repeated click on the
    ''' same row from a new one.
    ''' </summary>
    Private m_strOldClick As String = "< Select All >"
    Private m_strDataBase As String
    Private m_strOnlineID As String
    Private m_strOnlineIDOld As String
    Private m_shoAldenia As Short
#End Region

    ''' <summary>
    ''' The buttons are disabled while PopulateList runs its blocking queries, and DoEvents lets the
    ''' disabled state paint first. m_shoOnline is 0 during the load and PopulateList sets it to 1
    ''' when finished.
    ''' </summary>
    Private Sub FrmRPBulk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The title gets the name from p_strOnlineName at index p_shoDataBase.
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        cmdExit.Enabled = False
        cmdLock.Enabled = False
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        m_shoOnline = 0
        PopulateList()
        cmdExit.Enabled = True
        cmdLock.Enabled = True
        Application.DoEvents()
        CloseConnections()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Closes every open connection and shows FrmAdmin again. The second CloseConnections call
    ''' finds nothing left open and does nothing.
    ''' </summary>
    Private Sub FrmBulk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CloseConnections()
        CloseConnections()
        FrmAdmin.Show()
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub LstMain_Click(sender As Object, e As EventArgs) Handles lstMain.Click
        Dim strUser As String
        Dim strTemp As String
        If lstMain.SelectedIndex > -1 Then
            Cursor.Current = Cursors.WaitCursor
            strUser = Trim(lstMain.Text)
            ' Every row PopulateList adds contains '#', so InStr is at least 1 and the text before
            ' it is the padded name, the amounts and the count. For example, " Smith ... $1,200.00
            ' / $300.00 ... 4 ... #ID" becomes "Smith ... $1,200.00 / $300.00 ... 4" in
            ' lblUserName. CmdTransferAccounts_Click later cuts the name back out.
            strUser = Trim(Strings.Left(strUser, InStr(strUser, "#") - 1))
            lblUserName.Text = Trim(strUser) 'name at top of box
            If Strings.Left(strUser, 2) = "p/" Then strUser = Strings.Right(strUser, Len(strUser) - 2)
            If Strings.Left(strUser, 2) = "p/ " Then strUser = Strings.Right(strUser, Len(strUser) - 3)
            strTemp = Trim(lstMain.Text)
            ' Text after '#' is the company ID appended by PopulateList.
            strTemp = Trim(Strings.Right(strTemp, Len(strTemp) - InStr(strTemp, "#")))
            ' A click on the row already recorded exits at once; any other row is remembered for
            ' the next comparison.
            If m_strOldClick = Trim(lstMain.Text) Then
                Exit Sub
            Else
                m_strOldClick = Trim(lstMain.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds one row per user and one per fixed bucket. It runs three queries for each row: the
    ''' user list once, then balances and judgment count per name, all filtered by p_strCompanyID.
    ''' </summary>
    Private Sub PopulateList()
        Cursor.Current = Cursors.WaitCursor
        Dim strUser As String = ""
        Dim lngC As Long
        Dim lngX As Long
        Dim strListCreditorName As String
        Dim strTemp As String
        Dim strSQL As String
        Dim strBalance As String
        Dim strTypeA As String
        Dim dblBalance As Decimal
        Dim dblColl As Decimal
        Dim dblJ As Decimal
        Dim dblTotalColl As Decimal
        Dim dblTotalJ As Decimal
        Dim strNoAcct As String
        lstMain.Items.Clear()
        lstTransfer.Items.Clear()
        'get list of users
        strSQL = "SELECT UserName FROM Users"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "'"
        strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        m_recSelect1.Clear()
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            ' The loop runs four past the last user so the fixed buckets follow the users. With 3
            ' users, indexes 0 to 2 are users, 3 is Holding C, 4 is Holding J, 5 is Limbo and 6 is
            ' Closed. With no users the If above skips everything, so the lists stay empty and the
            ' totals show zero.
            For lngC = 0 To m_recSelect1.Rows.Count - 1 + 4
                ' User names get a leading space, which Trim removes for the queries. The list
                ' text keeps it inside the 30-character name column.
                If lngC <= m_recSelect1.Rows.Count - 1 Then strUser = " " & Trim(m_recSelect1.Rows.Item(lngC)("UserName").ToString)
                If lngC = m_recSelect1.Rows.Count - 1 + 1 Then strUser = "Holding C"
                If lngC = m_recSelect1.Rows.Count - 1 + 2 Then strUser = "Holding J"
                If lngC = m_recSelect1.Rows.Count - 1 + 3 Then strUser = "Limbo"
                If lngC = m_recSelect1.Rows.Count - 1 + 4 Then strUser = "Closed"
                strSQL = "SELECT CurrentBalance, AccountType From Payment1"
                strSQL = strSQL & " WHERE WhoAssigned = '" & Trim(strUser) & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strCompanyID & "';"
                m_recSelectVal.Clear()
                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
                m_daDataAdapter.Fill(m_recSelectVal)
                dblColl = 0
                dblJ = 0
                ' AccountType "1" adds to the judgment total and any other value adds to the
                ' collection total. CDec needs each CurrentBalance to convert to a number.
                If m_recSelectVal.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelectVal.Rows.Count - 1
                        strBalance = Trim(m_recSelectVal.Rows.Item(lngX)("CurrentBalance").ToString)
                        strTypeA = Trim(m_recSelectVal.Rows.Item(lngX)("AccountType").ToString)
                        dblBalance = CDec(strBalance)
                        If UCase(strTypeA) = "1" Then
                            dblJ = dblJ + dblBalance
                        Else
                            dblColl = dblColl + dblBalance
                        End If
                    Next
                End If
                strSQL = "SELECT AccountNumber, WhoAssigned FROM Judgment"
                strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "'"
                strSQL = strSQL & " AND WhoAssigned = '" & Trim(strUser) & "';"
                m_recSelectA.Clear()
                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
                m_daDataAdapter.Fill(m_recSelectA)
                ' The number of Judgment rows assigned to this name becomes the account-count
                ' column.
                strNoAcct = Trim(m_recSelectA.Rows.Count)
                ' Fixed-width layout: name padded or cut to 30 characters, three spaces, then
                ' "collection / judgment" as currency. That part is padded and cut to 60, then the
                ' count is added, then 100 spaces, "#" and the company ID. Both click handlers
                ' split on that '#'.
                strListCreditorName = strUser & Space(50)
                strListCreditorName = Strings.Left(strListCreditorName, 30)
                strTemp = strListCreditorName
                strListCreditorName = strListCreditorName & Space(3) & FormatCurrency(dblColl)
                strListCreditorName = strListCreditorName & " / "
                strListCreditorName = strListCreditorName & FormatCurrency(dblJ)
                strListCreditorName = strListCreditorName & Space(50)
                strListCreditorName = Strings.Left(strListCreditorName, 60) & strNoAcct
                strListCreditorName = strListCreditorName & Space(100) & "#" & p_strCompanyID

                ' A lstTransfer row holds only the 30-character name column and the same "#ID"
                ' tail, so both lists have one row per name in the same order.
                strTemp = strTemp & Space(100) & "#" & p_strCompanyID

                lstMain.Items.Add(strListCreditorName)
                lstTransfer.Items.Add(strTemp)
                ' Grand totals include the four fixed buckets as well as the users.
                dblTotalJ = dblTotalJ + dblJ
                dblTotalColl = dblTotalColl + dblColl
            Next
        End If
        lblTotalC.Text = FormatCurrency(dblTotalColl)
        lblTotalJ.Text = FormatCurrency(dblTotalJ)
        lblTotalBalance.Text = FormatCurrency(dblTotalColl + dblTotalJ)
        m_shoOnline = 1
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' With On Error GoTo, a failed Open jumps to L0, which counts the failure, and Resume runs the
    ''' Open again. The counter is local, so it starts at zero on every call.
    ''' </summary>
    Private Sub GetConnection()
        Dim shoDialError As Short
        On Error GoTo L0
        ' A Broken connection is closed first because Open works only from the Closed state.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        shoDialError += 1
        ' From the tenth failure on, every further failure prompts again, because the counter is
        ' never reset inside the call. Yes retries; No shows a message and closes the form.
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
             "You have failed to connect to your local database. DraraFen will now close."
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' Splits the clicked row at '#' into the target name and company ID. It then clears the
    ''' selection and disables the list, so the target stays fixed until CmdLock re-enables it.
    ''' </summary>
    Private Sub LstTransfer_Click(sender As Object, e As EventArgs) Handles lstTransfer.Click
        Dim strUser As String
        Dim strIDNumber As String
        Dim dblNumber As Long = Val(txtNumber.Text)
        If lstTransfer.SelectedIndex > -1 Then
            Cursor.Current = Cursors.WaitCursor
            strUser = Trim(lstTransfer.Text)
            strUser = Trim(Strings.Left(strUser, InStr(strUser, "#") - 1))
            strIDNumber = Trim(lstTransfer.Text)
            strIDNumber = Trim(Strings.Right(strIDNumber, Len(strIDNumber) - InStr(strIDNumber, "#")))
            lstTransfer.SelectedIndex = -1
            lstTransfer.Enabled = False
            lblNewIDNumber.Text = strIDNumber
            lblName.Text = strUser
            cmdTransferAccounts.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Has the same retry-and-prompt layout as GetConnection with the online-server message, but
    ''' nothing runs between setting the handler and Exit Sub, so a call returns at once.
    ''' </summary>
    Private Sub GetConnection8()
        Dim shoDialError As Short
        On Error GoTo L0

        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
        "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' Same open-and-retry pattern as GetConnection, applied to m_ConnectionW, with "(W)" in the
    ''' prompt.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Your local server is busy (W). Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
        "You have failed to connect to your local database. DraraFen will now close."
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' Same layout as GetConnection8 with "(T)" in the prompt; it also returns right after setting
    ''' the handler.
    ''' </summary>
    Private Sub GetConnectionT()
        Dim shoDialError As Short
        On Error GoTo L0
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy (T). Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
        "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' Differs from the other DB helpers in two ways. An error raised while the connection already
    ''' reports Open resumes at the next statement instead of counting as a failure. On No it also
    ''' sets the shared p_shoSkipShutDown flag to 1 before closing the form.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()
        Exit Sub
L0:
        If m_ConnectionDB1.State = ConnectionState.Open Then Resume Next
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
       "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' DB2 to DB5 repeat the GetConnection retry pattern, each for its own connection, without
    ''' DB1's extra Open check or flag.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
       "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    Private Sub GetConnectionDB3()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
        "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    Private Sub GetConnectionDB4()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
    "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    Private Sub GetConnectionDB5()
        Dim shoDialError As Short
        On Error GoTo L0
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()
        Exit Sub
L0:
        shoDialError += 1
        If shoDialError >= 10 Then GoTo L1
        Resume
L1:
        Cursor.Current = Cursors.Default
        Dim strMsg1 As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMsg2 As String = "Server Busy - Retry?"
        Dim X As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If X = vbNo Then
            'DraraFen will end
            Dim mstrMsg As String =
    "You need an internet connection to run DraraFen"
            MsgBox(mstrMsg, MsgBoxStyle.Critical, Nothing)
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub
    ''' <summary>
    ''' Re-enables lstTransfer so a new target can be picked after a pick or after a transfer.
    ''' </summary>
    Private Sub CmdLock_Click(sender As Object, e As EventArgs) Handles cmdLock.Click
        lstTransfer.Enabled = True
    End Sub
    Private Sub CmdTransferAccounts_Click(sender As Object, e As EventArgs) Handles cmdTransferAccounts.Click
        ' Val gives 0 for empty or non-numeric text, so those inputs stop here.
        If Val(txtNumber.Text) = 0 Then
            MsgBox("You need to enter a number of accounts to transfer!", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        Dim strSQL As String
        Dim lngX As Long
        Dim strA As String
        Dim strAcct As String
        Dim strUser As String
        Dim shoFound As Short
        ' Val returns a Double, which is rounded into a Long, so "2.6" gives 3.
        Dim dblNumber As Long = Val(txtNumber.Text)
        strUser = lblUserName.Text
        ' Cuts the name out of the lblUserName row: 15 characters for plain names and 17 when it
        ' starts with "p/", so the prefix does not use up name space. For example, "Smith" plus
        ' the padding and amounts trims to "Smith".
        If Strings.Left(strUser, 2) = "p/" Then strUser = Trim(Strings.Left(strUser, 17))
        If Strings.Left(strUser, 2) = "p/ " Then strUser = Trim(Strings.Left(strUser, 18))
        If Not Strings.Left(strUser, 2) = "p/" Then strUser = Trim(Strings.Left(strUser, 15))
        Dim strMsg1 As String =
         "Are you sure you want to transfer " & dblNumber & " account(s) FROM:  " & strUser & "  TO:  " & lblName.Text
        Dim strMsg2 As String = "Transfer Account?"
        Dim msg1 As MsgBoxResult = MsgBox(strMsg1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strMsg2)
        If msg1 = vbNo Then Exit Sub
        strAcct = lblNewIDNumber.Text
        ' The "p/" prefix is dropped before querying, so "p/Smith" selects accounts assigned to
        ' "Smith".
        If Strings.Left(strUser, 2) = "p/" Then
            shoFound = 1
            strUser = Trim(Strings.Right(strUser, Len(strUser) - 2))
        End If
        ' Accounts are ordered by LastWorked ascending and the first N rows are moved. If the
        ' source has none, no update runs, but the pause and reset below still happen.
        strSQL = "SELECT AccountNumber FROM Judgment WHERE"
        strSQL = strSQL & " OnlineID = '" & p_strCompanyID & "'"
        strSQL = strSQL & " AND WhoAssigned = '" & strUser & "'"
        strSQL = strSQL & " ORDER BY LastWorked;"
        m_recSelectA.Clear()
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
        m_daDataAdapter.Fill(m_recSelectA)
        If m_recSelectA.Rows.Count > 0 Then
            cmdTransferAccounts.Enabled = False
            lstTransfer.Enabled = False
            cmdLock.Enabled = False
            ' The request is capped at the available rows: asking for 10 when 4 exist shows a
            ' message and moves 4.
            If dblNumber > m_recSelectA.Rows.Count Then
                MsgBox("There is only " & m_recSelectA.Rows.Count & " to transfer!", MsgBoxStyle.Information)
                dblNumber = m_recSelectA.Rows.Count
            End If
            ' Range 0 to N, and each pass sets Value to lngX + 1, so the bar is full on the last
            ' account.
            ProgressBar1.Maximum = dblNumber
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            Panel3.Visible = True
            For lngX = 0 To dblNumber - 1
                ProgressBar1.Value = lngX + 1
                ProgressBar1.Refresh()
                Application.DoEvents()
                strA = m_recSelectA.Rows.Item(lngX)("AccountNumber").ToString
                ' Each account is reassigned to lblName.Text in Payment1 and then in Judgment,
                ' matched by AccountNumber alone.
                strSQL = "UPDATE Payment1 SET WhoAssigned = '" & lblName.Text & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & strA & "';"
                ' Fill opens and closes a closed connection by itself, but ExecuteNonQuery needs
                ' m_Connection already open, which GetConnection makes sure of.
                GetConnection()
                m_command.CommandText = strSQL
                m_command.ExecuteNonQuery()
                strSQL = "UPDATE Judgment SET WhoAssigned = '" & lblName.Text & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & strA & "';"
                GetConnection()
                m_command.CommandText = strSQL
                m_command.ExecuteNonQuery()
            Next
        End If
        ' The four-second pause blocks the UI thread. cmdTransferAccounts stays disabled until a
        ' new target is picked in lstTransfer.
        System.Threading.Thread.Sleep(4000)
        lblName.Text = ""
        lblNewIDNumber.Text = ""
        txtNumber.Text = ""
        cmdLock.Enabled = True
        Panel3.Visible = False
        PopulateList()
    End Sub
    ''' <summary>
    ''' Closes each of the seven connections that is Open or Broken and leaves closed ones alone, so
    ''' repeated calls are harmless.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or
            m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open Or
            m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open Or
            m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open Or
            m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open Or
            m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open Or
            m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Open Or
            m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Scales the controls in Load, before the form is first shown.
    ''' </summary>
    Private Sub FrmBulk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution()
        Application.DoEvents()
    End Sub

    Private Sub NetResize1_BeforeControlResize_1(ByVal oControl As System.Windows.Forms.Control, ByRef bCtrlResize As Boolean, ByRef bFontResize As Boolean)

    End Sub
    ''' <summary>
    ''' A factor of 0 is treated as 1, and when both factors are 1 the method leaves every control
    ''' as designed. Only the form's direct controls and Panel3's children are scaled; children of
    ''' any other container are left as they are.
    ''' </summary>
    Private Sub SetResolution()

        Dim dblPercentageWidth As Double = p_dblWidthPer
        Dim dblPercentageHeight As Double = p_dblHeightPer

        If dblPercentageWidth = 0 Then dblPercentageWidth = 1
        If dblPercentageHeight = 0 Then dblPercentageHeight = 1
        If dblPercentageWidth = 1 And dblPercentageHeight = 1 Then Exit Sub
        Dim shoFontSize As Short
        Dim dblListBoxNewHeight As Double
        For Each oControl As Control In Me.Controls
            'DETERMINE NEW FONT SIZE
            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
           UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'ADJUST HEIGHT OF LISTBOX
                    dblListBoxNewHeight = (oControl.Size.Height * dblPercentageHeight) + 1
                End If
                ' Font size uses only the height factor and is rounded to a whole number through
                ' Short. For example, 9 points at 1.25 becomes 11.25, then 11.
                shoFontSize = oControl.Font.Size * dblPercentageHeight
                oControl.Font = New System.Drawing.Font(oControl.Font.FontFamily, shoFontSize, oControl.Font.Style)
            End If
            '--------------------------
            'RESIZE AND RELOCATE CONTROL
            oControl.Location = New Point(oControl.Location.X * dblPercentageWidth, oControl.Location.Y * dblPercentageHeight)
            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = dblListBoxNewHeight
                oControl.Width = oControl.Size.Width * dblPercentageWidth
            Else
                oControl.Height = oControl.Size.Height * dblPercentageHeight
                oControl.Width = oControl.Size.Width * dblPercentageWidth
            End If

            '-------------------------------
            'GIVES THE CPU TIME TO SIZE THE CONTROLS CORRECTLY
            Application.DoEvents()
        Next

        ' Same scaling as the loop above, applied to Panel3's children, which the first loop does
        ' not reach because they sit inside the panel.
        For Each oControl As Control In Panel3.Controls
            'DETERMINE NEW FONT SIZE
            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
           UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'ADJUST HEIGHT OF LISTBOX
                    dblListBoxNewHeight = (oControl.Size.Height * dblPercentageHeight) + 1
                End If
                shoFontSize = oControl.Font.Size * dblPercentageHeight
                oControl.Font = New System.Drawing.Font(oControl.Font.FontFamily, shoFontSize, oControl.Font.Style)
            End If
            '--------------------------
            'RESIZE AND RELOCATE CONTROL
            oControl.Location = New Point(oControl.Location.X * dblPercentageWidth, oControl.Location.Y * dblPercentageHeight)
            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = dblListBoxNewHeight
                oControl.Width = oControl.Size.Width * dblPercentageWidth
            Else
                oControl.Height = oControl.Size.Height * dblPercentageHeight
                oControl.Width = oControl.Size.Width * dblPercentageWidth
            End If

            '-------------------------------
            'GIVES THE CPU TIME TO SIZE THE CONTROLS CORRECTLY
            Application.DoEvents()
        Next
    End Sub

End Class
