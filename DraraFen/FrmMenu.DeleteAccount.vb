' Handles several menu-screen actions: an internet check that pings hosts and closes the form when
' none answers, a bulk deletion of old purged solicitation accounts, and the setup of the
' checks-issued panel with its database list, debtor pull-down and date picker. The deletion
' builds each SQL string into m_strSQL and picks a result table with m_strWhichRead before calling
' ReadMain, ReadDataW, WriteMain or WriteData, so both shared fields must be set before every
' call. For each account it first gathers the linked creditor, debtor and document IDs, then
' deletes the account rows, then flags creditors and debtors left without references and writes
' per-user sync rows. The checks-issued flow runs in order: the button fills LstDB, a double-click
' on a database fills CboDebtorNames, and date-picker changes copy the chosen date into
' TxtCheckDate.
Imports System.Data.OleDb

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

#Region "Internet Access System"

    ''' <summary>
    ''' Pings up to three hosts in turn and sets p_shoHasInternet4 to 1 when any answers. Otherwise
    ''' it sets the flag to 0, warns the user and closes this form. The arrays are used from index
    ''' 1, so element 0 stays unused.
    ''' </summary>
    Private Sub CheckInternet4()
        Dim strComputer(3) As String
        Dim shoPing(3) As Short
        Dim shoHasInternet As Short

        strComputer(1) = "www.google.com"
        strComputer(2) = "www.yahoo.com"
        strComputer(3) = "www.vendor-site.example"
        For X As Short = 1 To 3
            Try
                ' A ping that throws, for example on a host that cannot be resolved, counts as a
                ' failure, the same as a ping that returns False.
                If My.Computer.Network.Ping(strComputer(X)) Then
                    shoPing(X) = 1
                    ' Setting the loop variable to 3 ends the loop after this pass, because Next
                    ' raises it to 4. Hosts that were not tried keep their default of 0.
                    X = 3
                Else
                    shoPing(X) = 0
                End If
            Catch ex As Exception
                shoPing(X) = 0
            End Try
        Next X
        ' Sums all three results into element 1, so any value above zero means at least one host
        ' answered.
        shoPing(1) = shoPing(1) + shoPing(2) + shoPing(3)
        If shoPing(1) > 0 Then
            p_shoHasInternet4 = 1
        Else
            p_shoHasInternet4 = 0
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", vbCritical)
            Me.Close()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Deletes each account gathered into the AwardDateDate table, along with the rows and files
    ''' tied to it for the current p_strHankID. It then records sync rows so that each online user
    ''' of database slot 2 is told of the deletion.
    ''' </summary>
    Private Sub CmdDeleteAccount_Click(sender As Object, e As EventArgs) Handles cmdDeleteAccount.Click
        Dim shoAnswer As Short
        Dim strSQL As String = ""
        Dim lngX As Long
        Dim shoY As Short
        Dim shoZ As Short
        Dim datToday As Date
        Dim strFilePathName As String
        Dim strAccount As String
        Dim lngB As Long
        Dim strCreditorID As String
        Dim strIdNumber(10) As String
        Dim strWhichTable As String
        Dim strRecordID As String
        Dim strSaveHankID As String = p_strHankID
        Dim shoProgressMax As Short
        Dim shoProgressCount As Short
        Dim strTableNames() As String
        Dim shoTableCount As Short

        If shoAnswer = 0 Then Exit Sub
        ' Slot 2 selects the attachment folder and the online-user lists used throughout the loop
        ' below.
        p_shoDataBase = 2
        strSQL = "SELECT Judgment.AccountNumber, Judgment.JD_Agreement_Name, Judgment.AwardDateDate, Judgment.Purged, Judgment.Judgment, Judgment.Solicitation"
        strSQL = strSQL & " FROM Judgment"
        ' Picks judgments awarded before the fixed cutoff in the query that are both purged and
        ' marked as solicitation, limited to the current OnlineID.
        strSQL = strSQL & " WHERE (((Judgment.AwardDateDate)<#1/1/2012#) AND ((Judgment.Purged)=True) AND ((Judgment.Solicitation)=True))"
        strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "1"
        ReadMain()
        If m_recSelect1.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect1.Rows.Count - 1
                strAccount = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)
                ' Each matching account number is copied into the AwardDateDate table, which then
                ' drives the deletion loop.
                strSQL = "INSERT INTO AwardDateDate (AccountNumber"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccount & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteMain()
            Next lngX
        End If
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        strSQL = "SELECT DISTINCT AccountNumber"
        ' DISTINCT collapses repeated account numbers, so an account listed several times in
        ' AwardDateDate is processed once.
        strSQL = strSQL & " FROM AwardDateDate;"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "1"
        ReadMain()
        ' The bar is sized to the account count plus five, while the label shows the count without
        ' that margin. With 12 accounts, Maximum is 17 and the first pass shows "Deleting .... 0
        ' Of 12", because lngB starts at 0.
        shoProgressMax = m_recSelect1.Rows.Count + 5
        shoProgressCount = 0
        ProgressBar3.Value = 0
        ProgressBar3.Maximum = shoProgressMax
        If m_recSelect1.Rows.Count > 0 Then
            For lngB = 0 To m_recSelect1.Rows.Count - 1
                strAccount = Trim(m_recSelect1.Rows(lngB).Item("AccountNumber").ToString)
                lblSystem.Text = "Deleting .... " & lngB & " Of " & shoProgressMax - 5
                shoProgressCount = shoProgressCount + 1
                If shoProgressCount > shoProgressMax Then shoProgressCount = 0
                ProgressBar3.Value = shoProgressCount
                ' DoEvents lets the label and progress bar repaint during this long loop, which
                ' runs on the UI thread.
                Application.DoEvents()

                strSQL = "SELECT CreditorID FROM Judgment"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccount & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                ' Inner reads use other result sets ("A", "2", "3", "W") because m_recSelect1
                ' still holds the account list that this loop walks.
                m_strWhichRead = "A"
                ReadMain()
                strCreditorID = ""
                ' Only the first CreditorID found is kept. An empty string means no creditor,
                ' which skips the creditor check further down.
                If m_recSelectA.Rows.Count > 0 Then strCreditorID = Trim(m_recSelectA.Rows(0).Item("CreditorID").ToString)

                strSQL = "SELECT IdNumber FROM DebtorIndex"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccount & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "A"
                ReadMain()
                ' Clears the ten slots left over from the previous account before refilling them.
                For lngX = 1 To 10
                    strIdNumber(lngX) = ""
                Next lngX
                If m_recSelectA.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelectA.Rows.Count - 1
                        ' At most ten debtor IDs are kept per account, in slots 1 to 10; any
                        ' further DebtorIndex rows are ignored.
                        If lngX < 10 Then strIdNumber(lngX + 1) = Trim(m_recSelectA.Rows(lngX).Item("IdNumber").ToString)
                    Next lngX
                End If

                strSQL = "SELECT OnlineDocName FROM AttachedDocuments"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccount & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "2"
                ReadMain()
                If m_recSelect2.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelect2.Rows.Count - 1
                        strFilePathName = Trim(m_recSelect2.Rows(lngX).Item("OnlineDocName").ToString)
                        If strFilePathName > "" Then
                            Try
                                ' A failed file delete, such as a missing or locked file, is
                                ' ignored, and the DocDelete row below is still written.
                                Kill(p_strAttDocsPath(p_shoDataBase) & "\" & strFilePathName)
                            Catch ex As Exception
                            End Try

                            ' The DocDelete row holds the full file path and a date three days
                            ' from today.
                            datToday = DateAdd(DateInterval.Day, 3, Today)
                            strSQL = "INSERT INTO DocDelete (DocName, DeleteDate"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & p_strAttDocsPath(p_shoDataBase) & "\" & strFilePathName & "'"
                            strSQL = strSQL & ", '" & datToday & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            ' Makes up to three attempts. Before each one it reopens m_Connection
                            ' if that connection is closed or broken, and between attempts it
                            ' sleeps p_shoTimer * 2 milliseconds. If the third attempt fails, it
                            ' shows the error with the stored line number and SQL and leaves the
                            ' sub, so any remaining documents and accounts are not processed.
                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                            m_command.CommandText = m_strSQL
                            Try
                                m_lngReturn = m_command.ExecuteNonQuery()
                            Catch ex As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                                Try
                                    m_lngReturn = m_command.ExecuteNonQuery()
                                Catch ex1 As Exception
                                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                                    Try
                                        m_lngReturn = m_command.ExecuteNonQuery()
                                    Catch ex2 As Exception
                                        MsgBox("DraraFen - " + Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor-site.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                        Exit Sub
                                    End Try
                                End Try
                            End Try
                        End If
                    Next lngX
                End If

                ' The list of tables to purge comes over the separate W connection, from the
                ' TableName column of DranoRenDeleteA.
                strSQL = "SELECT TableName FROM DranoRenDeleteA;"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "W"
                ReadDataW()
                ' The array is sized to the row count and filled from index 1 to match the
                ' 1-to-shoTableCount delete loop, so slot 0 stays unused. When no rows come back,
                ' no deletes are run.
                ReDim strTableNames(m_recSelectW.Rows.Count)
                shoTableCount = m_recSelectW.Rows.Count
                If m_recSelectW.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelectW.Rows.Count - 1
                        strTableNames(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("TableName").ToString)
                    Next lngX
                End If
                For lngX = 1 To shoTableCount
                    ' Deletes this account's rows for the current OnlineID from each listed table.
                    strSQL = "DELETE FROM " & strTableNames(lngX) & " WHERE AccountNumber = '" & strAccount & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteMain()
                Next lngX
                ' Removes only the untagged sync rows for this account (Tagged empty or Null)
                ' before fresh ones are written, so tagged rows are kept.
                strSQL = "DELETE FROM DranoRenDeleteA"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccount & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteMain()
                'add rpsyncdelete rows
                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                    ' Writes one row per online user of this database slot, with that user in
                    ' WhoFor. With three users, three rows are written.
                    strSQL = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strAccount & "'"
                    strSQL = strSQL & ", '" & p_strHankID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteMain()
                Next shoZ
                ' This check runs after the table deletes, so the creditor counts as unused only
                ' when no remaining Judgment row for this OnlineID names it.
                If strCreditorID > "" Then
                    strSQL = "SELECT AccountNumber FROM Judgment"
                    strSQL = strSQL & " WHERE CreditorID = '" & strCreditorID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strWhichRead = "A"
                    ReadMain()
                    ' When no judgment remains, the creditor is flagged NeedDelete rather than
                    ' deleted. Its untagged DranoRenRI rows are then replaced with one row per
                    ' online user.
                    If m_recSelectA.Rows.Count = 0 Then
                        strSQL = "UPDATE Creditors SET NeedDelete = True"
                        strSQL = strSQL & " WHERE IdNumber = '" & strCreditorID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteMain()

                        'add rpsyncri
                        strWhichTable = "Creditors"
                        strRecordID = strCreditorID
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL)" & ";"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteMain()
                        For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strHankID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                            strSQL = strSQL & ", '" & strWhichTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteMain()
                        Next shoZ

                    End If
                End If
                ' Each saved debtor ID is checked against DebtorIndex after the deletes. An ID
                ' with no remaining index row is flagged NeedDelete in Debtors, DebtorsOther and
                ' Score.
                For lngX = 1 To 10
                    If strIdNumber(lngX) > "" Then
                        strSQL = "SELECT IdNumber FROM DebtorIndex"
                        strSQL = strSQL & " WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strWhichRead = "3"
                        ReadMain()
                        If m_recSelect3.Rows.Count = 0 Then
                            strSQL = "UPDATE Debtors SET NeedDelete = True WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteMain()
                            strSQL = "UPDATE DebtorsOther SET NeedDelete = True WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteMain()
                            strSQL = "UPDATE Score SET NeedDelete = True WHERE IDNumber = '" & strIdNumber(lngX) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteMain()
                            'add rpsyncri
                            For shoY = 1 To 3
                                ' Passes 1, 2 and 3 map to DebtorsOther, Debtors and Score; the
                                ' default of Score is overwritten on the first two passes. Each
                                ' pass replaces the untagged DranoRenRI rows for that ID and table
                                ' with one row per online user.
                                strWhichTable = "Score"
                                If shoY = 1 Then strWhichTable = "DebtorsOther"
                                If shoY = 2 Then strWhichTable = "Debtors"
                                strRecordID = strIdNumber(lngX)
                                strSQL = "DELETE FROM DranoRenRI"
                                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strHankID & "'"
                                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL)" & ";"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                m_strSQL = strSQL
                                WriteData()

                                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                    strSQL = strSQL & ") VALUES ("
                                    strSQL = strSQL & "'" & strRecordID & "'"
                                    strSQL = strSQL & ", '" & p_strHankID & "'"
                                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                    strSQL = strSQL & ", '" & strWhichTable & "'"
                                    strSQL = strSQL & ");"
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                    m_strSQL = strSQL
                                    WriteData()
                                Next shoZ
                            Next shoY
                        End If
                    End If
                Next lngX
                ' Last, writes DranoRenMultA and DranoRenMA rows for this account, one pair per
                ' online user. Both tables get the same AccountNumber, OnlineID and WhoFor values.
                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                    For lngX = 1 To 2
                        Select Case lngX
                            Case 1
                                strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strAccount & "'"
                                strSQL = strSQL & ", '" & p_strHankID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                strSQL = strSQL & ");"
                            Case 2
                                strSQL = "INSERT INTO DranoRenMA (AccountNumber, OnlineID, WhoFor"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strAccount & "'"
                                strSQL = strSQL & ", '" & p_strHankID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                strSQL = strSQL & ");"
                        End Select
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteMain()
                    Next lngX
                Next shoZ
            Next lngB
        End If
        ' Puts back the p_strHankID value saved on entry.
        p_strHankID = strSaveHankID
    End Sub

    ''' <summary>
    ''' Hides the checks-issued panel.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Panel5.Visible = False
    End Sub

    ''' <summary>
    ''' Prepares and shows the checks-issued panel. It bounds the date picker, copies m_shoUseLO
    ''' from p_shoUseLO for slots 1 to 5, and lists each slot that has an online ID.
    ''' </summary>
    Private Sub CmdChecksIssued_Click(sender As Object, e As EventArgs) Handles CmdChecksIssued.Click
        Dim shoX As Short
        Dim db_today As Date

        db_today = Today()
        ' The picker range runs from today plus m_shoMin days to today plus m_shoMax days.
        Dim nextDay As Date = db_today.AddDays(CDbl(m_shoMin))
        Dim nextMonth As Date = db_today.AddDays(CDbl(m_shoMax))
        DatePickerCheckDate.MinDate = nextDay ' set minimum date for date pickert
        DatePickerCheckDate.Value = db_today ' Set initial value to current date
        DatePickerCheckDate.MaxDate = nextMonth ' set maximum date

        LstDB.Items.Clear()
        For shoX = 1 To 5
            m_shoUseLO(shoX) = p_shoUseLO(shoX)
        Next shoX
        For shoX = 1 To 5
            ' The slot number follows 200 spaces, which pushes it out of view in the list, while
            ' LstDB_DoubleClick reads it back as the item's last character.
            If p_strOnlineID(shoX) > "" Then LstDB.Items.Add(p_strOnlineName(shoX) & Space(200) & Trim(CStr(shoX)))
        Next shoX
        ' If no slot has an online ID there is no database to choose, so the panel is hidden and
        ' the sub returns.
        If LstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbExclamation)
            Panel5.Visible = False
            Exit Sub
        End If
        ' Clears any previous entry and keeps saving disabled until a new entry is made.
        TxtCheckDate.Text = ""
        TxtCheckAccount.Text = ""
        TxtCheckMemo.Text = ""
        LblSaveDone.Visible = False
        CboDebtorNames.Items.Clear()
        CmdSaveCheck.Enabled = False
        Panel5.BringToFront()
        LstDB.Visible = True
        Label23.Visible = True
        Panel5.Visible = True
    End Sub

    ''' <summary>
    ''' Reads the chosen slot from the item's last character, then loads the open judgments and
    ''' their debtors for that slot into CboDebtorNames.
    ''' </summary>
    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles LstDB.DoubleClick
        If sender.text > "" Then
            ' Only one character is read, so this relies on slot numbers 1 to 5 being single
            ' digits. An item ending in "3" sets m_shoCheckDB to 3.
            m_shoCheckDB = CShort(Val(Strings.Right(sender.text, 1)))
            CboDebtorNames.Items.Clear()
            CboDebtorNames.Enabled = False
            LstDB.Visible = False
            Label23.Visible = False

            Cursor.Current = Windows.Forms.Cursors.WaitCursor
            m_strSQL = "SELECT Judgment.AccountNumber, Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME"
            m_strSQL = m_strSQL & " FROM (Judgment INNER JOIN DebtorIndex ON (Judgment.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (Judgment.AccountNumber = DebtorIndex.AccountNumber)) INNER JOIN Debtors ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (DebtorIndex.IdNumber = Debtors.IdNumber)"
            ' Only open judgments are loaded: Judgment is true, and Purged, Closed and Satisfied
            ' are each false or Null. Debtors flagged NeedDelete in DebtorIndex or in Debtors are
            ' left out.
            m_strSQL = m_strSQL & " WHERE Judgment.Judgment = True"
            m_strSQL = m_strSQL & " AND (Judgment.Purged = False OR Judgment.Purged is Null)"
            m_strSQL = m_strSQL & " AND (Judgment.Closed = False OR Judgment.Closed is Null)"
            m_strSQL = m_strSQL & " AND (Judgment.Satisfied = False OR Judgment.Satisfied is Null)"
            m_strSQL = m_strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(m_shoCheckDB) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_shoUseDatabase = m_shoCheckDB
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                Dim X As Long
                Dim strTempAccount As String
                Dim strTempFirstName As String
                Dim strTempDebtorName As String
                Dim strTempName As String
                For X = 0 To m_recSelect1.Rows.Count - 1

                    strTempAccount = Trim(m_recSelect1.Rows(X).Item("AccountNumber").ToString)
                    strTempFirstName = Trim(m_recSelect1.Rows(X).Item("D_FIRST_NAME").ToString)
                    strTempDebtorName = Trim(m_recSelect1.Rows(X).Item("D_LAST_NAME").ToString)
                    ' Builds "Last, First", or just the last name when the first name is empty. It
                    ' pads or cuts that to exactly 35 characters, then appends two spaces and the
                    ' account number. A 10-character name gets 25 spaces of padding, so the
                    ' account always starts at character 38.
                    strTempName = strTempDebtorName
                    If strTempFirstName > "" Then strTempName = strTempName + ", " + strTempFirstName
                    strTempName = strTempName + Space(50)
                    strTempName = Microsoft.VisualBasic.Left(strTempName, 35)
                    strTempName = strTempName + "  " + strTempAccount
                    CboDebtorNames.Items.Add(strTempName)
                Next X
            End If
            ' A blank entry is added after the names, including when no rows came back.
            CboDebtorNames.Items.Add("")
        End If
        ' The cursor is reset and the combo re-enabled even when the double-clicked item had no
        ' text.
        Cursor.Current = Cursors.Default
        CboDebtorNames.Enabled = True
    End Sub


    ''' <summary>
    ''' Gives the date picker the same font and height as TxtCheckDate and makes it 33 pixels wider.
    ''' </summary>
    Private Sub ResizePullDowns()

        Dim shoX As Short
        Dim shoY As Short

        shoX = 20
        shoY = 33
        DatePickerCheckDate.Font = TxtCheckDate.Font
        DatePickerCheckDate.Width = TxtCheckDate.Width + shoY
        DatePickerCheckDate.Height = TxtCheckDate.Height

    End Sub

    ''' <summary>
    ''' While TxtCheckDate is enabled, copies the picked date into it and sets the picker back to
    ''' today plus m_shoMin days.
    ''' </summary>
    Private Sub DatePickerCheckDate_ValueChanged(sender As Object, e As EventArgs) Handles DatePickerCheckDate.ValueChanged
        If TxtCheckDate.Enabled = False Then Exit Sub
        Dim nextDay As Date = Today.AddDays(CDbl(m_shoMin))
        ' The picked value is captured before the picker is reset. Setting Value can raise this
        ' handler again, but the outer call's assignment of datTemp runs last, so the text ends up
        ' showing the date the user picked.
        Dim datTemp As Date = CDate(sender.Value.ToString)
        DatePickerCheckDate.MinDate = nextDay ' set minimum date 
        DatePickerCheckDate.Value = nextDay
        TxtCheckDate.Text = datTemp
    End Sub

End Class
