' Builds and shows an access-history view for one selected user, and holds a shared read routine
' that fills the form's result sets. PopHistoryList takes the user and online ID packed in
' m_strHistoryUser and picks the matching database slot. It queries DBHistory through ReadOnline,
' writes one fixed-width row per session into lstHistory, and totals session time overall and for
' the current and three previous calendar months. The time-zone radio buttons only re-enable
' cmdReset, whose click rebuilds the list with the new offset. Double-clicking a session row
' passes its account number in p_strFindIDNumber, opens FrmAccount and closes this form. ReadMain
' fills the target named by m_strWhichRead from m_strSQL, making up to three attempts.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every duration and monthly total is rebuilt from zero on each call, because the counters are
    ''' locals and the list is cleared before rows are added. The whole result depends on which
    ''' time-zone radio button is checked at the moment of the call.
    ''' </summary>
    Private Sub PopHistoryList()
        Dim strSQL As String
        Dim dtmDateIn As Date
        Dim dtmDateOut As Date
        Dim strDateIn As String
        Dim strDateOut As String
        Dim strArrowPosition As String
        Dim shoTimeInOn As Short
        Dim shoTimeOutOn As Short
        Dim lngSeconds As Long
        Dim lngMinutes As Long
        Dim lngHours As Long
        Dim strHours As String
        Dim strMinutes As String
        Dim strSeconds As String
        Dim lngTotalTime As Long
        Dim lngWorkedTime As Long
        Dim shoListBoxOn As Short
        Dim strTemp As String
        Dim strColumn As String
        Dim strUserName As String
        Dim strHistoryUser As String
        ' Slots 1 to 4 hold seconds for the current month and the three months before it; slot 0
        ' is not used.
        Dim lngTimeWorked(4) As Long
        Dim shoCell As Short

        Dim lngLoop As Long
        Dim dtmNow As Date
        Dim dtmCurrent1 As Date
        Dim dtmCurrent2 As Date
        Dim dtmCurrent3 As Date

        Dim shoCurrentMonth As Short
        Dim shoMonth1 As Short
        Dim shoMonth2 As Short
        Dim shoMonth3 As Short

        Dim strYear1 As String
        Dim strYear2 As String
        Dim strYear3 As String
        Dim strYear4 As String
        Dim strTemp1 As String
        ' Indexed by month number 1 to 12 so the labels can look up names directly; slot 0 stays
        ' empty.
        Dim strMonthArray(12) As String

        strHistoryUser = m_strHistoryUser
        strArrowPosition = ""

        ' An empty selection, or one beginning with three asterisks, has no user history, so
        ' nothing is shown and the panel keeps its previous contents.
        If m_strHistoryUser = "" Or Strings.Left(m_strHistoryUser, 3) = "***" Then Exit Sub  ' new 4/15/2015

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        strMonthArray(1) = "January"
        strMonthArray(2) = "February"
        strMonthArray(3) = "March"
        strMonthArray(4) = "April"
        strMonthArray(5) = "May"
        strMonthArray(6) = "June"
        strMonthArray(7) = "July"
        strMonthArray(8) = "August"
        strMonthArray(9) = "September"
        strMonthArray(10) = "October"
        strMonthArray(11) = "November"
        strMonthArray(12) = "December"

        '***************************************************************************************************
        dtmNow = Now
        ' The current date-time is turned into text and sliced. The month is the text before the
        ' first slash, and the year is the last four characters before the first space, so this
        ' relies on a month/day/year layout with the time after a space.
        strTemp = dtmNow
        strTemp1 = Strings.Left(strTemp, InStr(strTemp, "/") - 1)
        strYear1 = strTemp
        strYear1 = Strings.Left(strYear1, InStr(strYear1, " ") - 1)
        strYear1 = Strings.Right(strYear1, 4)

        strYear2 = strYear1
        strYear3 = strYear1
        strYear4 = strYear1

        shoCurrentMonth = Val(strTemp1)
        ' Each earlier month steps back one and wraps from 1 to 12, moving that month's year and
        ' every later one back a year. For example, in February the months are 2, 1, 12 and 11
        ' with years Y, Y, Y-1 and Y-1.
        shoMonth1 = shoCurrentMonth - 1
        If shoMonth1 < 1 Then
            shoMonth1 = 12
            strYear2 = Trim(Val(strYear1) - 1)
            strYear3 = strYear2
            strYear4 = strYear2
        End If
        shoMonth2 = shoMonth1 - 1
        If shoMonth2 < 1 Then
            shoMonth2 = 12
            strYear3 = Trim(Val(strYear1) - 1)
            strYear4 = strYear3
        End If
        shoMonth3 = shoMonth2 - 1
        If shoMonth3 < 1 Then
            shoMonth3 = 12
            strYear4 = Trim(Val(strYear1) - 1)
        End If

        '**
        strTemp = Trim(shoCurrentMonth) + "/1/" + strYear1
        ' dtmNow is reused as the first day of the current month, so from here on it is a month
        ' boundary rather than the current time; the four boundaries drive the bucketing below.
        dtmNow = CDate(strTemp)
        strTemp = Trim(shoMonth1) + "/1/" + strYear2
        dtmCurrent1 = CDate(strTemp)
        strTemp = Trim(shoMonth2) + "/1/" + strYear3
        dtmCurrent2 = CDate(strTemp)
        strTemp = Trim(shoMonth3) + "/1/" + strYear4
        dtmCurrent3 = CDate(strTemp)
        '
        '****************************************************************************************************
        lstHistory.Items.Clear()
        Do
            ' Keeps only the text after the last '#', e.g. 'name    #a#ID7' becomes 'ID7'; with no
            ' '#' the whole string is kept because InStr returns 0.
            strHistoryUser = Strings.Right(strHistoryUser, Len(strHistoryUser) - InStr(strHistoryUser, "#"))
        Loop While InStr(strHistoryUser, "#") <> 0
        ' The display name is the trimmed text before the first run of four spaces; if there is no
        ' such run, InStr returns 0 and the name is empty.
        strUserName = Trim(Strings.Left(m_strHistoryUser, InStr(m_strHistoryUser, "    ")))
        Label14.Text = "Account Access History For: " & strUserName
        ' Case-insensitive match of the online ID against the five slots of p_strOnlineID, where
        ' the last match wins. If none matches, m_shoUseDatabase and p_shoDataBase keep their
        ' previous values, which then drive the OnlineID filter below.
        For lngLoop = 1 To 5
            If UCase(strHistoryUser) = UCase(p_strOnlineID(lngLoop)) Then
                '**  assign the new database to the global variable m_shoUseDatabase
                m_shoUseDatabase = lngLoop
                p_shoDataBase = lngLoop
            End If
        Next
        '**  open the DBHistory table to retrieve the records for the user

        strSQL = "SELECT DBHistory.* FROM DBHistory"
        ' Single quotes are doubled so names containing an apostrophe stay inside the SQL string
        ' literal; newest entries come first because of the descending AutoNumber order.
        strSQL = strSQL & " WHERE UserName = '" & Replace(strUserName, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoUseDatabase), "'", "''") & "'"
        strSQL = strSQL & " ORDER BY AutoNumber Desc;"

        m_strSQL = strSQL

        ' Records the source line of this frame for the error message in ReadMain;
        ' GetFileLineNumber yields 0 when no debug symbol file is available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Users"

        ' The query and the read target travel through the shared fields m_strSQL and
        ' m_strWhichRead set just above, and the rows are then taken from m_recSelectUsers.
        ReadOnline()
        '  fill the list with the desired information
        If m_recSelectUsers.Rows.Count > 0 Then
            '***************************************************************************************************
            strTemp = "Account Number:" & Space(15) & "Assigned User:" & Space(2) & "Debtor(s):" & Space(42)
            If rdoUniversal.Checked = True Then
                strTemp = strTemp & "Date In (Universal Time):" & Space(3) & "Date Out (Universal Time):" & Space(2)
            End If
            If rdoEST.Checked = True Then
                strTemp = strTemp & "Date In (Eastern Time):" & Space(5) & "Date Out (Eastern Time):" & Space(4)
            End If
            If rdoCST.Checked = True Then
                strTemp = strTemp & "Date In (Central Time):" & Space(5) & "Date Out (Central Time):" & Space(4)
            End If
            If rdoMST.Checked = True Then
                strTemp = strTemp & "Date In (Mountain Time):" & Space(4) & "Date Out (Mountain Time):" & Space(3)
            End If
            If rdoPST.Checked = True Then
                strTemp = strTemp & "Date In (Pacific Time):" & Space(5) & "Date Out (Pacific Time):" & Space(4)
            End If
            If rdoHST.Checked = True Then
                strTemp = strTemp & "Date In (Hawaii Time):" & Space(6) & "Date Out (Hawaii Time):" & Space(5)
            End If
            strTemp = strTemp & "Total Time In:"
            lstHistory.Items.Add(strTemp)
            ' The header at index 0 and this blank line at index 1 are why the entry count
            ' subtracts 2 and why double-clicks on them do nothing.
            lstHistory.Items.Add("")
            '****************************************************************************************************
            '
            For lngLoop = 0 To m_recSelectUsers.Rows.Count - 1
                ' Each column is padded with spaces, then cut to a fixed width so rows line up:
                ' 30, 16 and 52 characters here, then 28 for each date.
                strTemp = Trim(m_recSelectUsers.Rows(lngLoop).Item("AccountNumber").ToString)
                strTemp = strTemp & Space(30)
                strTemp = Strings.Left(strTemp, 30)
                strColumn = Trim(m_recSelectUsers.Rows(lngLoop).Item("AssignedUser").ToString)
                strColumn = strColumn & Space(16)
                strColumn = Strings.Left(strColumn, 16)
                strTemp = strTemp & strColumn
                strColumn = Trim(m_recSelectUsers.Rows(lngLoop).Item("JD_Agreement_Name").ToString)
                strColumn = strColumn & Space(55)
                ' Padding to 55 and cutting to 52 gives the same 52-character column as the debtor
                ' heading.
                strColumn = Strings.Left(strColumn, 52)
                strTemp = strTemp & strColumn

                shoTimeInOn = 0
                strDateIn = Trim(m_recSelectUsers.Rows(lngLoop).Item("DateIn").ToString)
                strDateIn = strDateIn & Space(40)
                ' The stored text is cut to 28 characters before IsDate is checked. A value that
                ' is not a date is shown as that raw padded text, and the row gets no duration.
                strDateIn = Strings.Left(strDateIn, 28)
                If IsDate(strDateIn) = True Then
                    dtmDateIn = CDate(strDateIn)
                    shoTimeInOn = 1
                    '***************************************************************************************************
                    If rdoEST.Checked = True Then
                        lngHours = -5
                        dtmDateIn = DateAdd(DateInterval.Hour, lngHours, dtmDateIn)
                    End If
                    If rdoCST.Checked = True Then
                        lngHours = -6
                        dtmDateIn = DateAdd(DateInterval.Hour, lngHours, dtmDateIn)
                    End If
                    If rdoMST.Checked = True Then
                        lngHours = -7
                        dtmDateIn = DateAdd(DateInterval.Hour, lngHours, dtmDateIn)
                    End If
                    If rdoPST.Checked = True Then
                        lngHours = -8
                        dtmDateIn = DateAdd(DateInterval.Hour, lngHours, dtmDateIn)
                    End If
                    If rdoHST.Checked = True Then
                        lngHours = -10
                        dtmDateIn = DateAdd(DateInterval.Hour, lngHours, dtmDateIn)
                    End If
                    '***************************************************************************************************
                    strDateIn = dtmDateIn
                    strDateIn = strDateIn & Space(40)
                    strDateIn = Strings.Left(strDateIn, 28)
                End If
                strTemp = strTemp & strDateIn
                shoTimeOutOn = 0
                strDateOut = Trim(m_recSelectUsers.Rows(lngLoop).Item("DateOut").ToString)
                strDateOut = strDateOut & Space(40)
                strDateOut = Strings.Left(strDateOut, 28)
                If IsDate(strDateOut) = True Then
                    dtmDateOut = CDate(strDateOut)
                    shoTimeOutOn = 1
                    '***************************************************************************************************
                    If rdoEST.Checked = True Then
                        lngHours = -5
                        dtmDateOut = DateAdd(DateInterval.Hour, lngHours, dtmDateOut)
                    End If
                    If rdoCST.Checked = True Then
                        lngHours = -6
                        dtmDateOut = DateAdd(DateInterval.Hour, lngHours, dtmDateOut)
                    End If
                    If rdoMST.Checked = True Then
                        lngHours = -7
                        dtmDateOut = DateAdd(DateInterval.Hour, lngHours, dtmDateOut)
                    End If
                    If rdoPST.Checked = True Then
                        lngHours = -8
                        dtmDateOut = DateAdd(DateInterval.Hour, lngHours, dtmDateOut)
                    End If
                    If rdoHST.Checked = True Then
                        lngHours = -10
                        dtmDateOut = DateAdd(DateInterval.Hour, lngHours, dtmDateOut)
                    End If
                    '***************************************************************************************************
                    strDateOut = dtmDateOut
                    strDateOut = strDateOut & Space(40)
                    strDateOut = Strings.Left(strDateOut, 28)
                End If
                strTemp = strTemp & strDateOut
                strArrowPosition = ""
                If shoTimeInOn = 1 And shoTimeOutOn = 1 Then
                    ' Splits the session length into hours, minutes and seconds. For example, 3725
                    ' seconds gives 62 minutes and 5 seconds, then 1 hour and 2 minutes, shown as
                    ' 01:02:05; only the last two digits of the hour appear in this column.
                    lngSeconds = DateDiff(DateInterval.Second, dtmDateIn, dtmDateOut)
                    lngMinutes = Int(lngSeconds / 60)
                    lngSeconds = Math.Abs(lngSeconds - (lngMinutes * 60))
                    lngHours = Int(lngMinutes / 60)
                    lngMinutes = Math.Abs(lngMinutes - (lngHours * 60))
                    strHours = Trim(Strings.Right("00" & lngHours, 2))
                    strMinutes = Trim(Strings.Right("00" & lngMinutes, 2))
                    strSeconds = Trim(Strings.Right("00" & lngSeconds, 2))
                    strArrowPosition = strHours & ":" & strMinutes & ":" & strSeconds
                    ' Recombines the parts into seconds for the totals; the row still shows the
                    ' unclamped length computed above.
                    lngTotalTime = (lngHours * 60 * 60) + (lngMinutes * 60) + lngSeconds

                    ' For every user but one hard-coded name, a session counts as 0 seconds if
                    ' under 5 and is capped at 600, so a 3725-second session adds only 600 to the
                    ' totals.
                    If UCase(strUserName) <> UCase("Jordan") Then
                        If lngTotalTime < 5 Then lngTotalTime = 0
                        If lngTotalTime > 600 Then lngTotalTime = 600
                    End If


                    lngWorkedTime = lngWorkedTime + lngTotalTime
                    shoListBoxOn = 0
                    ' Buckets each session by its start time against the month boundaries, newest
                    ' first. shoListBoxOn keeps a session from being counted in more than one
                    ' month, and sessions before the third earlier month count only toward
                    ' lngWorkedTime.
                    If dtmDateIn >= dtmNow Then
                        lngTimeWorked(1) = lngTimeWorked(1) + lngTotalTime
                        shoListBoxOn = 1
                    End If
                    If shoListBoxOn = 0 And dtmDateIn >= dtmCurrent1 Then
                        lngTimeWorked(2) = lngTimeWorked(2) + lngTotalTime
                        shoListBoxOn = 1
                    End If
                    If shoListBoxOn = 0 And dtmDateIn >= dtmCurrent2 Then
                        lngTimeWorked(3) = lngTimeWorked(3) + lngTotalTime
                        shoListBoxOn = 1
                    End If
                    If shoListBoxOn = 0 And dtmDateIn >= dtmCurrent3 Then
                        lngTimeWorked(4) = lngTimeWorked(4) + lngTotalTime
                        shoListBoxOn = 1
                    End If

                End If
                strTemp = strTemp & strArrowPosition
                lstHistory.Items.Add(strTemp)
            Next

        End If
        shoCell = 0
        If lstHistory.Items.Count > 0 Then shoCell = 2
        ' Subtracts the header and blank line; with no history rows nothing was added, so the
        ' count shows 0.
        Label15.Text = "Number of Entries in List:  " & lstHistory.Items.Count - shoCell
        ' Pass 1 formats the overall total and passes 2 to 5 format the monthly buckets, each
        ' written to its own label.
        For lngLoop = 1 To 5
            Select Case lngLoop
                Case 1
                    ' lngWorkedTime already holds the total of all entries
                Case 2
                    lngWorkedTime = lngTimeWorked(1)
                Case 3
                    lngWorkedTime = lngTimeWorked(2)
                Case 4
                    lngWorkedTime = lngTimeWorked(3)
                Case 5
                    lngWorkedTime = lngTimeWorked(4)
            End Select
            ' Same split as the rows, but hours are padded to at least two digits without being
            ' cut, so 360000 seconds prints as 100:00:00.
            lngMinutes = Int(lngWorkedTime / 60)
            lngSeconds = lngWorkedTime - (lngMinutes * 60)
            lngHours = Int(lngMinutes / 60)
            lngMinutes = lngMinutes - (lngHours * 60)
            strHours = Trim(lngHours)
            If Len(strHours) < 2 Then strHours = "0" & strHours
            strMinutes = Trim(Strings.Right("00" & lngMinutes, 2))
            strSeconds = Trim(Strings.Right("00" & lngSeconds, 2))
            strArrowPosition = strHours & ":" & strMinutes & ":" & strSeconds
            Select Case lngLoop
                Case 1
                    ' The day count in this label comes from p_shoDeleteDays; the total itself
                    ' covers whatever rows the query returned.
                    Label16.Text = "Total Time Worked:  " & strArrowPosition & " (Last " & p_shoDeleteDays & " Days)"
                Case 2
                    ' Month names and years come from the values worked out at the top, so each
                    ' label matches its bucket boundary.
                    Label17.Text = strMonthArray(shoCurrentMonth) & " " & strYear1 & ":  " & strArrowPosition
                Case 3
                    Label18.Text = strMonthArray(shoMonth1) & " " & strYear2 & ":  " & strArrowPosition
                Case 4
                    Label19.Text = strMonthArray(shoMonth2) & " " & strYear3 & ":  " & strArrowPosition
                Case 5
                    Label20.Text = strMonthArray(shoMonth3) & " " & strYear4 & ":  " & strArrowPosition
            End Select
        Next

        ' The panel is brought forward and shown only after every label is filled; LinkLabel3
        ' hides it again.
        Panel15.BringToFront()
        Panel15.Visible = True

        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub


    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Panel15.Visible = False
    End Sub

    Private Sub CmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        ' The button stays disabled until a zone radio button changes, so a reset runs only when
        ' the offset may differ.
        cmdReset.Enabled = False
        PopHistoryList()
    End Sub

    Private Sub RdoUniversal_CheckedChanged(sender As Object, e As EventArgs) Handles rdoMST.CheckedChanged, rdoCST.CheckedChanged, rdoEST.CheckedChanged, rdoUniversal.CheckedChanged, rdoHST.CheckedChanged, rdoPST.CheckedChanged
        ' One handler serves all six zone buttons; it only enables cmdReset and does not redraw
        ' the list.
        cmdReset.Enabled = True
    End Sub

    Private Sub LstHistory_DoubleClick(sender As Object, e As EventArgs) Handles lstHistory.DoubleClick
        ' sender is used late-bound, so Text is the selected item's text; the blank row and the
        ' header at index 0 are ignored.
        If sender.text = "" Then Exit Sub
        If sender.SelectedIndex = 0 Then Exit Sub
        Dim strLocation As String
        ' The first 30 characters are the account column, so trimming them gives the account
        ' number. Rows whose first column is one of the screen-marker texts are not accounts and
        ' are skipped.
        strLocation = Trim(Strings.Left(sender.text, 30))
        If UCase(strLocation) = UCase("*** To Do Screen - In") Then Exit Sub
        If UCase(strLocation) = UCase("*** To Do Screen - Out") Then Exit Sub
        If UCase(strLocation) = UCase("*** Maintenance Screen - In") Then Exit Sub
        If UCase(strLocation) = UCase("*** Maintenance Screen - Out") Then Exit Sub
        If UCase(strLocation) = UCase("*** Needed Searches - In") Then Exit Sub
        If UCase(strLocation) = UCase("*** Needed Searches - Out") Then Exit Sub
        If sender.SelectedIndex > -1 Then
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The account number reaches FrmAccount through p_strFindIDNumber along with
            ' p_strFromScreen, and CloseConnections runs before that form is shown.
            p_strFindIDNumber = Trim(Strings.Left(sender.Text, 30))
            Try
                CloseConnections()
                p_strFromScreen = "main"
                FrmAccount.Show()
            Catch Ex As Exception
                ' If showing FrmAccount throws, the user is told to install a reporting runtime.
                ' The installer download is started with Process.Start, and the form is tried once
                ' more after the user confirms.
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select " +
                       "‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer " +
                       "where you can find it (like on your desktop). After the download is complete, run the program from the saved location. " +
                       "If you get this error more than once, please contact:  support@helpdesk.example", MsgBoxStyle.Information)
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    p_strFromScreen = "main"
                    FrmAccount.Show()
                Catch Ex2 As Exception
                    ' If the retry also fails, connections are closed, FrmShutDown is closed and
                    ' the method returns here, so m_shoWhereToGo is not set and this form stays
                    ' open.
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.helpdesk.example/software.html " +
                           "and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
            Cursor.Current = System.Windows.Forms.Cursors.Default

            ' The value is set before Me.Close so it is already in place when this form closes.
            m_shoWhereToGo = 1  ' show the account screen
            Me.Close()

        End If
    End Sub
    ''' <summary>
    ''' m_strWhichRead picks the target: '1', '2', '3', 'A' and 'U' map to their own result sets,
    ''' and any other value, including empty, maps to m_recSelect. UCase on both sides lets
    ''' lower-case codes match as well.
    ''' </summary>
    Private Sub ReadMain()

        '*****************************************************************************************
        '  Purpose: Create Database Connection and Define oleDBDataAdapter
        '*****************************************************************************************


        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' Reconnects only when the connection is closed or broken; an open connection is reused by
        ' the new adapter.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()  ' connect to the database
        End If
        ' A new adapter is built from m_strSQL on every call, so m_strSQL must already hold the
        ' query when ReadMain runs.
        m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        '*****************************************************************************************
        '  Purpose: Fill The Recordset Using The Sql Statement
        '*****************************************************************************************


        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapter.Fill(m_recSelect3)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Up to three fill attempts are made. Before each retry the thread sleeps p_shoTimer*2
            ' milliseconds, reconnects if needed and clears the target, so rows from a
            ' half-finished fill are not kept twice.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()  ' connect to the database
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapter.Fill(m_recSelect3)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()  ' connect to the database
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapter.Fill(m_recSelect3)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After the third failure the message shows m_strErrorLine, the error details
                    ' and the SQL text. Nothing is rethrown, so the caller continues with the
                    ' target as the failed fill left it.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                End Try

            End Try
        End Try

        ' Reset on every path, so a later call that does not set m_strWhichRead fills m_recSelect.
        m_strWhichRead = ""
    End Sub

End Class
