' An admin screen that counts open judgment and collection records per holding group and per user
' for one online database, and fills a list of transfer targets. Load lists the databases the user
' may administer and closes the form if there are none; Shown then either shows Panel2 for a
' choice or, with a single database, sets p_shoDataBase and calls DoOnShow. DoOnShow builds each
' query in m_strSQL, sets m_strWhichRead and calls ReadData or ReadOnline, then reads the rows
' from m_recSelect2 or m_recSelect1, checking m_shoCancel after every DoEvents. FormClosed saves
' the number and radio choice into globals and opens the next form chosen by m_shoWhereToGo.
Partial Public Class FrmAdmin
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdPayments As Button
    Public WithEvents cmdCancel As Button

    ''' <summary>
    ''' Copies the five use flags into the form's own array and fills lstDB with every database that
    ''' has an online ID and an admin flag of 1.
    ''' </summary>
    Private Sub FrmAdmin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution()

        ' DoEvents lets the form paint before the wait cursor is set for the work below.
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' Both arrays are read at indexes 1 to 5; index 0 is not touched here.
        For shoIndex As Short = 1 To 5
            m_shoUseLO(shoIndex) = p_shoUseLO(shoIndex)
        Next shoIndex

        '4/10/2018 - back gets no permissions
        p_shoAdminAdmin = 1

        ' The owed total, its label and the PTP and payments buttons are only made visible when
        ' the admin level is 2.
        If p_shoAdminAdmin = 2 Then
            lblOweTotal.Visible = True
            Label15.Visible = True
            cmdPTP.Visible = True
            cmdPayments.Visible = True
        End If

        '7/3/2018 - rewrote this with the deleting of users
        '8/4/2016 - Permission Upgrade - this SHOULD only allow those to have ACCESS
        '    how many databases do we have access to?
        lstDB.Items.Clear()
        For shoIndex As Short = 1 To 5
            ' The string comparison is true for any non-empty ID. Trim(shoIndex) turns the index
            ' into a single character, so an entry looks like "Main" plus 200 spaces plus "3", and
            ' Shown reads that last character back.
            If p_strOnlineID(shoIndex) > "" And p_shoAdminGen(shoIndex) = 1 Then
                '200 SPACES - ENOUGH TO TAKE A 200 CHARACTER NAME AND THE 18 CHARACTERS BEFORE THE # AS THE ID
                lstDB.Items.Add(p_strOnlineName(shoIndex) + Space(200) + Trim(shoIndex))
            End If
        Next

        ' With no permitted database the form sets p_shoDontCloseMain to 1 and closes itself
        ' during Load.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            Close()
        End If

    End Sub

    Private Sub FrmAdmin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized

        Application.DoEvents()

        ' With two or more databases the choice is left to Panel2. With exactly one, the last
        ' character of its entry is the database number, e.g. "...3" gives p_shoDataBase = 3.
        If lstDB.Items.Count > 1 Then
            Panel2.Visible = True
        Else
            p_shoDataBase = Val(Strings.Right(lstDB.Items(0), 1I))
            DoOnShow()
        End If
    End Sub

    ''' <summary>
    ''' Fills lstUsers with four group counts followed by one count per user, and lstTransfer with
    ''' the group names followed by the users, then unlocks the buttons.
    ''' </summary>
    Private Sub DoOnShow()
        Dim strGroup As String
        Dim strDB As String

        'probbaly not necessary - just in case
        If Val(p_strAdminNumber) = 0 Then p_strAdminNumber = "50"
        ' Anything above 999 is capped, e.g. "1500" becomes "999".
        If Val(p_strAdminNumber) > 999 Then p_strAdminNumber = "999"

        txtNumber.Text = p_strAdminNumber

        ' 1 means rdoLast, matching FormClosed, which stores 1 for rdoLast and 2 otherwise.
        If p_shoAdminChecked = 1 Then
            rdoLast.Checked = True
        Else
            rdoFirst.Checked = True
        End If

        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        strGroup = ""
        strDB = ""

        'linked to the ping for ONLINE SERVER
        cmdBulkTransfer.Enabled = False
        ' cmdBulkTransfer, cmdRequest, cmdExit, cmdPTP and cmdPayments are re-enabled at the end
        ' of this method; cmdAccount and cmdLock are only recoloured there.
        cmdRequest.Enabled = False
        cmdExit.Enabled = False   'in hopes they can close this connection
        cmdPTP.Enabled = False
        cmdPayments.Enabled = False
        cmdAccount.Enabled = False
        cmdLock.Enabled = False

        ' One step per group pass plus one per user; PerformStep stops at the maximum of 75, so
        ' more than 71 users just leaves the bar full.
        ProgressBar1.Maximum = 75
        ProgressBar1.Step = 1
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Panel3.Visible = True
        Application.DoEvents()

        ' DoEvents lets a cancel click run, so the flag is checked right after it. Setting
        ' m_shoWhereToGo to 0 sends FormClosed back to the menu.
        If m_shoCancel = 1 Then
            '12/14/16 - added
            m_shoWhereToGo = 0

            Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        '2/29/2016 - moved here - no reason to do it at the beginning
        m_shoOnline = 0

        Dim strSQL As String
        ' Four passes, one per group: 1 Holding C, 2 Holding J, 3 Limbo, 4 Closed.
        For lngThisTime As Long = 1 To 4
            ProgressBar1.PerformStep()
            Application.DoEvents()

            If m_shoCancel = 1 Then
                '12/14/16 - added
                m_shoWhereToGo = 0

                Close()
                Exit Sub
            End If

            strSQL = "SELECT WhoAssigned From Judgment WHERE WhoAssigned = "

            ' Database 1 shows the bare group label; any other database appends "  -  " and its
            ' name, e.g. "Limbo  -  Branch".
            Select Case p_shoDataBase
                Case Is = 1
                    Select Case lngThisTime - 1
                        Case 0
                            strSQL = strSQL & "'Holding C'"
                            strGroup = "Holding C"

                        Case 1
                            strSQL = strSQL & "'Holding J'"
                            strGroup = "Holding J"

                        Case 2
                            strSQL = strSQL & "'Limbo'"
                            strGroup = "Limbo"

                        Case 3
                            strSQL = strSQL & "'Closed'"
                            strGroup = "Closed"

                    End Select
                Case Else
                    Select Case p_shoDataBase
                        Case Is = 1
                            strDB = p_strOnlineName(1)
                        Case Is = 2
                            strDB = p_strOnlineName(2)
                        Case Is = 3
                            strDB = p_strOnlineName(3)
                        Case Is = 4
                            strDB = p_strOnlineName(4)
                        Case Is = 5
                            strDB = p_strOnlineName(5)
                    End Select

                    Select Case lngThisTime - 1
                        Case 0
                            strSQL = strSQL & "'Holding C'"
                            strGroup = "Holding C  -  " & strDB

                        Case 1
                            strSQL = strSQL & "'Holding J'"
                            strGroup = "Holding J  -  " & strDB

                        Case 2
                            strSQL = strSQL & "'Limbo'"
                            strGroup = "Limbo  -  " & strDB

                        Case 3
                            strSQL = strSQL & "'Closed'"
                            strGroup = "Closed  -  " & strDB

                    End Select
            End Select

            ' Only judgment or collection records count, and only those not closed, purged or
            ' satisfied, with NULL taken as not set. The online ID has its single quotes doubled
            ' before it goes into the literal.
            strSQL = strSQL & " AND (Judgment = TRUE OR Collection = TRUE)"

            '12/10/2010 - changed ISNULL to IS NULL
            strSQL = strSQL & " AND (Closed = False OR Closed IS NULL)"

            '12/10/2010 - changed ISNULL to IS NULL
            strSQL = strSQL & " AND (Purged = False OR Purged IS NULL)"

            strSQL = strSQL & " AND (Satisfied = False OR Satisfied IS NULL)"

            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            m_strSQL = strSQL

            ' Stores the line number of this statement, taken from the stack frame's debug info (0
            ' when no symbols are present).
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strWhichRead = "2"
            ' With m_strWhichRead set to "2", the rows are read from m_recSelect2 below.
            ReadData()

            ' Pads the label to 18 characters and then cuts it to 18 before adding the count,
            ' which Str prefixes with a space. "Limbo" with 7 rows gives "Limbo", 13 spaces and "
            ' 7"; "Holding C  -  " already uses 14 characters, so only 4 characters of a database
            ' name survive.
            strGroup = strGroup & Space(18I)
            strGroup = Strings.Left(strGroup, 18I) & Str(m_recSelect2.Rows.Count)
            lstUsers.Items.Add(strGroup)
        Next lngThisTime

        ' Transfer targets carry no database suffix; users are added after them with a leading
        ' space.
        lstTransfer.Items.Add("Holding C")
        lstTransfer.Items.Add("Holding J")
        lstTransfer.Items.Add("Limbo")
        lstTransfer.Items.Add("Closed")

        '2/7/2016 - PUMP UP WER
        strSQL = "SELECT UserName From Users"
        ' Lists the users of this online ID whose rows are not wiped; the rows are read from
        ' m_recSelect1 after ReadOnline.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        '12/10/2010 - changed ISNULL to IS NULL
        strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"

        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        m_strWhichRead = "1"
        ReadOnline()

        If m_recSelect1.Rows.Count > 0 Then
            For lngThisTime As Long = 0 To m_recSelect1.Rows.Count - 1I
                ProgressBar1.PerformStep()
                Application.DoEvents()

                If m_shoCancel = 1 Then
                    '12/14/16 - added
                    m_shoWhereToGo = 0

                    Close()
                    Exit Sub
                End If

                ' The trimmed name is used both in the query and in the list entries.
                strGroup = Trim(m_recSelect1.Rows(CInt(lngThisTime))("UserName").ToString)

                strSQL = "SELECT WhoAssigned From Judgment"
                strSQL = strSQL & " WHERE WhoAssigned = '" & Replace(strGroup, "'", "''") & "'"
                strSQL = strSQL & " AND (Judgment = TRUE OR Collection = TRUE)"

                '12/10/2010 - changed ISNULL to IS NULL
                strSQL = strSQL & " AND (Closed = False OR Closed IS NULL)"

                '12/10/2010 - changed ISNULL to IS NULL
                strSQL = strSQL & " AND (Purged = False OR Purged IS NULL)"

                strSQL = strSQL & " AND (Satisfied = False OR Satisfied IS NULL)"

                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                m_strSQL = strSQL

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                m_strWhichRead = "2"
                ReadData()

                ' Pads the user name to 17 characters. For example, "Bob" gets 14 spaces and then
                ' " 5". A name of 17 characters or more gets no padding.
                strDB = Space(17I)
                strDB = Strings.Left(strDB, Math.Max(0I, 17I - Len(strGroup)))
                strDB = strDB & Str(m_recSelect2.Rows.Count)
                ' Entries start with a space; LstUsers_Click trims it off again.
                lstUsers.Items.Add(" " & strGroup & strDB)

                lstTransfer.Items.Add(" " & strGroup)
            Next lngThisTime
        End If

        ' The "<" in this entry is what LstUsers_Click uses to recognise Select All.
        If lstUsers.Items.Count > 0 Then lstUsers.Items.Add(" < Select All >")

        ' m_shoFirstTime is 1 only for the duration of this first PopulateWIPAll call.
        m_shoFirstTime = 1

        PopulateWIPAll()


        m_shoFirstTime = 0

        'OK TO ENTER
        cmdBulkTransfer.BackColor = p_clrBackColorDefault
        ' Restores the default colours, including cmdCancel, which is hidden right after.
        cmdRequest.BackColor = p_clrBackColorDefault
        cmdExit.BackColor = p_clrBackColorDefault
        cmdPTP.BackColor = p_clrBackColorDefault
        cmdPayments.BackColor = p_clrBackColorDefault
        cmdAccount.BackColor = p_clrBackColorDefault
        cmdLock.BackColor = p_clrBackColorDefault
        cmdCancel.BackColor = p_clrBackColorDefault

        cmdBulkTransfer.ForeColor = p_clrFontColorDefault
        cmdRequest.ForeColor = p_clrFontColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdPTP.ForeColor = p_clrFontColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdPayments.ForeColor = p_clrFontColorDefault
        cmdAccount.ForeColor = p_clrFontColorDefault
        cmdLock.ForeColor = p_clrFontColorDefault

        cmdBulkTransfer.Enabled = True
        cmdRequest.Enabled = True
        cmdExit.Enabled = True
        cmdPTP.Enabled = True
        cmdPayments.Enabled = True

        'just in case
        cmdCancel.Visible = False

        ' Connections are closed once all counts are read.
        CloseConnections()

        Cursor.Current = Cursors.Default

        Exit Sub

    End Sub


    ''' <summary>
    ''' Stores txtNumber unchecked; DoOnShow clamps it the next time. Routes by m_shoWhereToGo: 1
    ''' opens FrmAccount, 2 opens FrmBulk, anything else resets the admin level to 0 and opens
    ''' FrmMenu.
    ''' </summary>
    Private Sub FrmAdmin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        p_strAdminNumber = txtNumber.Text
        p_shoAdminChecked = 2

        If rdoLast.Checked Then p_shoAdminChecked = 1

        CloseConnections()

        p_strFromScreen = "admin"

        If m_shoWhereToGo = 1 Then
            Try
                CloseConnections()
                ' If FrmAccount fails to show, the user is told to install a runtime. The download
                ' is opened with the default handler, and after the user confirms, FrmAccount is
                ' shown again.
                FrmAccount.Show()
            Catch ex As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. " &
                       "Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi " &
                       "file on your computer where you can find it (like on your desktop). After the download is complete, run the " &
                       "program from the saved location. If you get this error more than once, please contact:  " &
                       "support@vendor.example", MsgBoxStyle.Information)

                Try
                    System.Diagnostics.Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    FrmAccount.Show()
                Catch ex2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.vendor.example/software.html " &
                                "and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    ' If even starting the download fails, FrmShutDown is closed and the Sub exits
                    ' without opening another form.
                    FrmShutDown.Close()
                End Try

                Exit Sub
            End Try

        ElseIf m_shoWhereToGo = 2 Then
            CloseConnections()
            FrmBulk.Show()
        Else
            p_shoAdminAdmin = 0
            CloseConnections()

            FrmMenu.Show()
        End If

    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Works out a name for lblUserName. Trimming, cutting at "  -  " and keeping at most 15
    ''' characters drops the padding and count. For example, " Bob" followed by 15 spaces and "5"
    ''' trims to "Bob" plus spaces and "5", is cut to "Bob" plus 12 spaces, and trims to "Bob".
    ''' "Limbo  -  Bran 7" becomes "Limbo".
    ''' </summary>
    Private Sub LstUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUsers.Click
        Dim strUser As String
        Dim shoWhere As Short

        'based on what they clicked - work out the user name
        '   insert that into the Username label for delete prompts
        shoWhere = CShort(lstUsers.SelectedIndex)

        If shoWhere > -1 Then
            Cursor.Current = Cursors.WaitCursor

            strUser = Trim(lstUsers.Text)

            If InStr(strUser, "<") = 0 Then
                If InStr(strUser, "  -  ") > 0 Then
                    strUser = Strings.Left(strUser, InStr(strUser, "  -  ") - 1I)
                End If

                'DO THIS OR IT CRACKS BECAUSE THE NAMES ARE TOO LONG SOMEWHERE ELSE
                If Len(strUser) > 15 Then
                    strUser = Strings.Left(strUser, 15I)
                End If

                strUser = Trim(strUser)

                lblUserName.Text = Trim(strUser)
            Else
                'SELECT ALL
                lblUserName.Text = "< SELECT ALL >"
            End If
        End If

        'IF THE CLICKED WIPSHEET IS THE SAME AS THE LAST WIPSHEET - DON'T RE-POPULATE IT
        '   RE-POPULATING IT WILL TAKE YOU BACK TO THE TIME OF THE POPULATION
        If m_strOldClick = Trim(lstUsers.Text) Then Exit Sub

        'SELECT ALL IS DIFFERENT IN THAT NONE OF THE WIPSHEETS CHANGE WHEREAS WITH A SELECTION 
        '   OF ONE - WHAT YOU EDIT ADDS INTO THE OTHER ONE
        m_strOldClick = Trim(lstUsers.Text)
        ' Select All is detected by the "<" in its text.
        If InStr(m_strOldClick, "<") > 0 Then    'SELECT ALL
            PopulateWIPAll()
        Else
            PopulateWIP()
        End If


    End Sub

    ''' <summary>
    ''' Sender is typed as Object, so BackColor is resolved late-bound at run time.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave, cmdAccount.MouseLeave, cmdLock.MouseLeave, cmdPTP.MouseLeave, cmdPayments.MouseLeave, cmdCancel.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    ''' <summary>
    ''' cmdCancel resets on leave but gets no hover colour, since it is not in this list.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove, cmdAccount.MouseMove, cmdLock.MouseMove, cmdPTP.MouseMove, cmdPayments.MouseMove
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    ''' <summary>
    ''' Unless local online is set for m_shoUseDatabase, rewrites unquoted boolean literals in
    ''' m_strSQL as quoted strings, e.g. "Judgment = TRUE OR" becomes "Judgment = 'TRUE' OR". Each
    ''' loop repeats until FindOutsideQuotes finds no more matches. The replacement no longer
    ''' contains the search text, so every pass removes one match.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim intLoc As Long

        'CONVERT SQL  - IF WE'RE NOT USING LOCAL ONLINE
        '2/29/2016 - REVERSED THE LOGIC - THIS SHOULD BE AN EXIT SUB
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Do
            intLoc = FindOutsideQuotes(m_strSQL, "= TRUE")

            If intLoc > 0 Then
                ' "= TRUE" is 6 characters starting at intLoc, so the kept tail is Len - intLoc -
                ' 5 characters. The FALSE forms use 6 and 7 for their longer patterns.
                m_strSQL = Strings.Left(m_strSQL, intLoc - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - intLoc - 5)
            End If

        Loop While intLoc <> 0

        Do
            intLoc = FindOutsideQuotes(m_strSQL, ", TRUE")

            If intLoc > 0 Then
                m_strSQL = Strings.Left(m_strSQL, intLoc - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - intLoc - 5)
            End If

        Loop While intLoc <> 0

        Do
            intLoc = FindOutsideQuotes(m_strSQL, "= FALSE")

            If intLoc > 0 Then
                m_strSQL = Strings.Left(m_strSQL, intLoc - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - intLoc - 6)
            End If

        Loop While intLoc <> 0

        Do
            intLoc = FindOutsideQuotes(m_strSQL, ", FALSE")

            If intLoc > 0 Then
                m_strSQL = Strings.Left(m_strSQL, intLoc - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - intLoc - 6)
            End If

        Loop While intLoc <> 0

        Do
            intLoc = FindOutsideQuotes(m_strSQL, "<> FALSE")

            If intLoc > 0 Then
                m_strSQL = Strings.Left(m_strSQL, intLoc - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - intLoc - 7)
            End If

        Loop While intLoc <> 0

    End Sub

End Class
