' Keeps the preferences screen's database connections open and purges records from the local and
' online databases. Four helpers each reopen one connection that is closed or broken. Each retries
' silently through Resume before asking the user, and a No answer sets p_shoCloseOut and closes
' the form. The load handler lists the online database slots the user may manage. The account
' purge walks the ToPurge rows, deletes each account's linked rows by account number and online
' ID, queues attached files in DocDelete and writes per-user rows to the DranoRenDelete,
' DranoRenMultA and DranoRenMA tables. Its reads and writes go through shared fields: m_strSQL,
' m_strWhichRead and m_shoUseDatabase are set before ReadDataW, ReadOnline, WriteOnline or
' WriteMain runs, and results are then taken from the matching m_recSelect table, while the
' creditor and debtor handlers use m_Connection and m_command directly.
Imports System.Data.OleDb

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens m_ConnectionDB3 when it is closed, first closing it when broken so that Open can run;
    ''' an already open connection is left as it is.
    ''' </summary>
    Private Sub GetConnectionDB3()
        ' Static, so the failure count carries over between calls; it goes back to zero only when
        ' a pass completes without error.
        Static intTries As Short

        ' Any error from Close or Open jumps to the handler below, where Resume re-runs the
        ' statement that raised it.
        On Error GoTo get_connection_err

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        intTries = 0
        Exit Sub
get_connection_err:
        ' Once the user has chosen to close out, later failures return at once with no retry and
        ' no prompt, and the connection stays unopened.
        If p_shoCloseOut = 1 Then Exit Sub
        intTries += 1
        ' The first nine failures retry silently and the tenth falls through to the prompt. A Yes
        ' answer does not reset the count, so each further failure in the same run (count 11, 12
        ' and so on) prompts again straight away until an open succeeds.
        If intTries < 10 Then
            Resume
        End If

        ' The wait cursor is dropped so the prompt is not shown under it.
        Cursor.Current = Cursors.Default
        Dim intAns As Microsoft.VisualBasic.MsgBoxResult

        intAns = MsgBox("Online server is busy (DB3). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")

        ' No sets the close-out flag and closes the form; Yes restores the wait cursor and retries
        ' the failed statement.
        If intAns = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry-and-prompt logic as the DB3 helper, applied to m_ConnectionDB4; its own static
    ''' counter keeps failures here separate from those on the other connections.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Static intTries As Short

        On Error GoTo get_connection_err

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        intTries = 0
        Exit Sub
get_connection_err:
        If p_shoCloseOut = 1 Then Exit Sub
        intTries += 1
        If intTries < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim intAns As Microsoft.VisualBasic.MsgBoxResult

        intAns = MsgBox("Online server is busy (DB4). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")

        If intAns = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry-and-prompt logic as the DB3 helper, applied to m_ConnectionDB5 with its own
    ''' static counter.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Static intTries As Short

        On Error GoTo get_connection_err

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        intTries = 0
        Exit Sub
get_connection_err:
        If p_shoCloseOut = 1 Then Exit Sub
        intTries += 1
        If intTries < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim intAns As Microsoft.VisualBasic.MsgBoxResult

        intAns = MsgBox("Online server is busy (DB5). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")

        If intAns = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Reopens the local connection m_ConnectionW in the same way, but with fewer silent retries
    ''' and a cursor reset after success.
    ''' </summary>
    Private Sub GetConnectionW()
        Static intTries As Short

        On Error GoTo get_connection_err

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        ' Unlike the online helpers, a successful pass also restores the default cursor, ending
        ' any wait cursor a caller set.
        Cursor.Current = Cursors.Default
        intTries = 0
        Exit Sub
get_connection_err:
        If p_shoCloseOut = 1 Then Exit Sub
        intTries += 1
        ' Seven failures retry silently and the eighth prompts. As with the online helpers, after
        ' a Yes each further failure prompts at once until the open succeeds.
        If intTries < 8 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim intAns As Microsoft.VisualBasic.MsgBoxResult

        intAns = MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")

        If intAns = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Builds the list of database slots this user may manage and closes the form when there are
    ''' none.
    ''' </summary>
    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intCount As Short

        SetResolution()
        ' DoEvents lets the form repaint after SetResolution before the list is built.
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        LstDB.Items.Clear()

        ' Copies the five p_shoUseLO values into m_shoUseLO one by one; slots 1 to 5 are used and
        ' slot 0 is not touched.
        For intCount = 1 To 5
            m_shoUseLO(intCount) = p_shoUseLO(intCount)
        Next intCount

        For intCount = 1 To 5
            ' A slot is listed only when its online ID is non-empty and its p_shoPrefGen flag is
            ' 1.
            If p_strOnlineID(intCount) > "" And p_shoPrefGen(intCount) = 1 Then
                ' Each entry is the name, 200 spaces, then the slot number, so the number sits
                ' well past the visible width. Slot 3 named Main becomes "Main", 200 spaces, "3",
                ' and the number can be cut back off the end of the text.
                LstDB.Items.Add(p_strOnlineName(intCount) & Space(200) & Trim(CStr(intCount)))
            End If
        Next intCount

        ' With no permitted slot, entry is refused and the form closes itself.
        If LstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' For each account in ToPurge, removes its rows from every table named in DranoRenDeleteA. It
    ''' then drops the account's creditor and debtors when nothing else refers to them, and writes
    ''' per-user rows recording each removal.
    ''' </summary>
    Private Sub cmdDeleteAccounts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteAccounts.Click
        Dim shoDelete As Short
        Dim strSQL As String
        Dim lngLoopCount As Int64
        Dim lngOthOOC As Int64
        Dim strAccountNumber As String
        Dim strMsg As String
        Dim strValue As String
        Dim mbrValue As MsgBoxResult
        Dim intTemp As Short
        Dim dteDelete As Date
        Dim strDocName As String
        Dim strJCAgreementName As String
        Dim strJDAgreementName As String
        Dim strReasonForClose As String
        Dim strSOLDate As String
        Dim strSOLStartDate As String
        Dim strLine2 As String
        Dim strTableNames(20) As String
        Dim shoTables As Short
        Dim strSyncTables() As String
        Dim shoSyncTables As Short
        Dim shoDB As Short
        Dim strCreditorID As String

        ' Fixes the database slot at 2: every online ID, attached-docs path and user list below is
        ' taken from slot 2, whatever is selected in LstDB.
        shoDB = 2

        If shoDelete = 0 Then Exit Sub

        strMsg = "Are you sure you want to Permanently Delete Accounts?"
        strValue = "DELETE Account?"
        ' DefaultButton2 makes No the default button, so pressing Enter cancels the purge.
        mbrValue = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, strValue)
        If mbrValue = MsgBoxResult.No Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        ' The purge list comes from the local ToPurge table through ReadDataW; with selector PG
        ' the rows are then read from m_recSelectPG.
        strSQL = "SELECT ToPurge.* FROM ToPurge;"
        m_strSQL = strSQL
        ' m_strErrorLine takes the source line number of this statement before each read or write;
        ' GetFileLineNumber yields 0 when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "PG"
        ReadDataW()
        If m_recSelectPG.Rows.Count > 0 Then
            For lngLoopCount = 0 To m_recSelectPG.Rows.Count - 1
                strAccountNumber = Trim(m_recSelectPG.Rows(lngLoopCount).Item("AccountNumber").ToString)
                strJCAgreementName = Trim(m_recSelectPG.Rows(lngLoopCount).Item("JC_Agreement_Name").ToString)
                strJDAgreementName = Trim(m_recSelectPG.Rows(lngLoopCount).Item("JD_Agreement_Name").ToString)
                strReasonForClose = Trim(m_recSelectPG.Rows(lngLoopCount).Item("ReasonForClose").ToString)
                strSOLDate = Trim(m_recSelectPG.Rows(lngLoopCount).Item("SOLDate").ToString)
                strSOLStartDate = Trim(m_recSelectPG.Rows(lngLoopCount).Item("SOLStartDate").ToString)

                strLine2 = strJCAgreementName
                ' Builds one status line. Only the reason column is fixed, because Left cuts to
                ' the given width only when the string is that long. With agreement names "Abc"
                ' and "Xyz" and reason "Paid", the first step gives 96 characters. Left 80 then
                ' places "Paid" at column 91. The total is then 174, under 190, so Left keeps it
                ' all and the SOL start date lands at column 185.
                strLine2 = Strings.Left(strLine2, 30) + Space(10) + strJDAgreementName + Space(80)
                strLine2 = Strings.Left(strLine2, 40 * 2) + Space(10) + strReasonForClose + Space(80)
                strLine2 = Strings.Left(strLine2, 40 * 4 + 30) + Space(10) + strSOLStartDate

                Me.Label38.Text = CStr(lngLoopCount + 1) & " of " & m_recSelectPG.Rows.Count & "   " & strLine2
                ' DoEvents repaints the progress label between accounts, since the whole purge
                ' runs on the UI thread.
                Application.DoEvents()

                ' Collects the ids of this account's un-flagged DebtorIndex rows before anything
                ' is deleted; they are rechecked after the per-table deletes to decide which
                ' debtors to remove.
                strSQL = "SELECT IdNumber FROM DebtorIndex"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                m_strSQL = strSQL
                m_shoUseDatabase = 2
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadOnline()
                ' shoTables holds the count, and ids fill strTableNames from index 1, so n rows
                ' use slots 1 to n and slot 0 stays empty.
                shoTables = CShort(m_recSelect1.Rows.Count)
                If m_recSelect1.Rows.Count > 0 Then
                    For lngOthOOC = 0 To m_recSelect1.Rows.Count - 1
                        strTableNames(lngOthOOC + 1) = Trim(m_recSelect1.Rows(lngOthOOC).Item("IdNumber").ToString)
                    Next lngOthOOC
                End If

                ' Captures the first Judgment row's CreditorID while the account's rows still
                ' exist, so the creditor can be checked for other judgments later.
                strSQL = "SELECT CreditorID FROM Judgment"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                m_strSQL = strSQL
                m_shoUseDatabase = 2
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadOnline()
                strCreditorID = ""
                If m_recSelect1.Rows.Count > 0 Then
                    strCreditorID = Trim(m_recSelect1.Rows(0).Item("CreditorID").ToString)
                End If

                ' Attached documents for the account are handled before the table rows go.
                strSQL = "SELECT RecordID, OnlineDocName FROM AttachedDocuments"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                m_strSQL = strSQL
                m_shoUseDatabase = 2
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadOnline()
                If m_recSelect1.Rows.Count > 0 Then
                    For lngOthOOC = 0 To m_recSelect1.Rows.Count - 1
                        strDocName = Trim(m_recSelect1.Rows(lngOthOOC).Item("OnlineDocName").ToString)
                        If strDocName > "" Then
                            Try
                                ' A failed file delete is ignored, and the DocDelete row below is
                                ' still written.
                                Kill(p_strAttDocsPath(shoDB) & "\" & strDocName)
                            Catch ex As Exception
                            End Try

                            ' The stored delete date is today plus three days, rolling into the
                            ' next month when needed. Concatenating the Date puts it into the SQL
                            ' as text in the current culture's date format.
                            dteDelete = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 3.0#, Today)
                            strSQL = "INSERT INTO DocDelete (DocName, DeleteDate"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & p_strAttDocsPath(shoDB) & "\" & strDocName & "'"
                            strSQL = strSQL & ", '" & dteDelete & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            ' Only WriteMain runs here; m_shoUseDatabase is still 2 from the
                            ' attached-documents query.
                            WriteMain()
                        End If
                    Next lngOthOOC
                End If

                ' The list of tables to clear is read from DranoRenDeleteA through the local
                ' connection, which is reopened first if closed or broken.
                strSQL = "SELECT TableName FROM DranoRenDeleteA;"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "W"
                ReadDataW()
                ' ReDim to Count gives indices 0 to Count and names fill 1 to Count, so three rows
                ' use slots 1 to 3, matching the 1-based loop below.
                ReDim strSyncTables(m_recSelectW.Rows.Count)
                shoSyncTables = CShort(m_recSelectW.Rows.Count)
                If m_recSelectW.Rows.Count > 0 Then
                    For lngOthOOC = 0 To m_recSelectW.Rows.Count - 1
                        strSyncTables(lngOthOOC + 1) = Trim(m_recSelectW.Rows(lngOthOOC).Item("TableName").ToString)
                    Next lngOthOOC
                End If

                ' Each named table loses this account's rows in slot 2. The same statement is run
                ' by WriteOnline and then by WriteMain.
                For lngOthOOC = 1 To shoSyncTables
                    strSQL = "DELETE FROM " & strSyncTables(lngOthOOC) & " WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    m_shoUseDatabase = 2
                    WriteOnline()
                    WriteMain()
                Next lngOthOOC

                ' Only DranoRenDeleteA rows whose Tagged is empty or null are removed; tagged rows
                ' stay.
                strSQL = "DELETE FROM DranoRenDeleteA"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                m_shoUseDatabase = 2
                WriteOnline()
                WriteMain()

                ' Adds one row per online user of slot 2 with WhoFor set to that user, so three
                ' users give three rows; these inserts go through WriteMain only.
                For intTemp = 1 To p_shoOnlineUsers(shoDB)
                    strSQL = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strAccountNumber & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(shoDB) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(shoDB, intTemp) & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    m_shoUseDatabase = 2
                    WriteMain()
                Next intTemp

                ' The creditor is removed only when no Judgment row in slot 2 still names it. The
                ' check runs after the per-table deletes above.
                If strCreditorID > "" Then
                    strSQL = "SELECT AccountNumber FROM Judgment"
                    strSQL = strSQL & " WHERE CreditorID = '" & strCreditorID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "A"
                    m_shoUseDatabase = 2
                    ReadOnline()
                    If m_recSelectA.Rows.Count = 0 Then
                        strSQL = "DELETE FROM Creditors WHERE IdNumber = '" & strCreditorID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        m_shoUseDatabase = 2
                        WriteOnline()
                        WriteMain()

                        strSQL = "DELETE FROM DranoRenDeleteC"
                        strSQL = strSQL & " WHERE IDNumber = '" & strCreditorID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        m_shoUseDatabase = 2
                        WriteOnline()
                        WriteMain()

                        ' Per-user DranoRenDeleteC rows follow the same pattern as the account
                        ' rows, one per online user, through WriteMain only.
                        For intTemp = 1 To p_shoOnlineUsers(shoDB)
                            strSQL = "INSERT INTO DranoRenDeleteC (IDNumber, OnlineID, WhoFor"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strCreditorID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(shoDB) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(shoDB, intTemp) & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_shoUseDatabase = 2
                            WriteMain()
                        Next intTemp
                    End If
                End If


                ' Each debtor id collected earlier is rechecked now that the account's rows have
                ' been deleted.
                If shoTables > 0 Then
                    For lngOthOOC = 1 To shoTables
                        strSQL = "SELECT IdNumber FROM DebtorIndex"
                        strSQL = strSQL & " WHERE IdNumber = '" & strTableNames(lngOthOOC) & "'"
                        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "D"
                        m_shoUseDatabase = 2
                        ReadOnline()
                        ' When no un-flagged DebtorIndex row remains for the id, its Debtors,
                        ' DebtorsOther and Score rows are deleted. Its untagged DranoRenDeleteD
                        ' rows are cleared, and per-user rows are added.
                        If m_recSelectD.Rows.Count = 0 Then
                            strSQL = "DELETE FROM Debtors WHERE IdNumber = '" & strTableNames(lngOthOOC) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_shoUseDatabase = 2
                            WriteOnline()
                            WriteMain()

                            strSQL = "DELETE FROM DebtorsOther WHERE IdNumber = '" & strTableNames(lngOthOOC) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_shoUseDatabase = 2
                            WriteOnline()
                            WriteMain()

                            strSQL = "DELETE FROM Score WHERE IDNumber = '" & strTableNames(lngOthOOC) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_shoUseDatabase = 2
                            WriteOnline()
                            WriteMain()

                            strSQL = "DELETE FROM DranoRenDeleteD"
                            strSQL = strSQL & " WHERE IDNumber = '" & strTableNames(lngOthOOC) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_shoUseDatabase = 2
                            WriteOnline()
                            WriteMain()

                            For intTemp = 1 To p_shoOnlineUsers(shoDB)
                                strSQL = "INSERT INTO DranoRenDeleteD (IDNumber, OnlineID, WhoFor"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strTableNames(lngOthOOC) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(shoDB) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(shoDB, intTemp) & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                m_shoUseDatabase = 2
                                WriteMain()
                            Next intTemp
                        End If
                    Next lngOthOOC
                End If

                ' Two passes over one statement body: pass 1 targets DranoRenMultA and pass 2
                ' DranoRenMA. Each removes only the account's untagged rows.
                For lngOthOOC = 1 To 2
                    If lngOthOOC = 1 Then
                        strSQL = "DELETE FROM DranoRenMultA"
                        strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    ElseIf lngOthOOC = 2 Then
                        strSQL = "DELETE FROM DranoRenMA"
                        strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(shoDB) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    End If
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    m_shoUseDatabase = 2
                    WriteOnline()
                    WriteMain()
                Next lngOthOOC

                ' For each online user one row goes into each of the two tables, alternating
                ' between them, so three users give six inserts, all through WriteMain.
                For intTemp = 1 To p_shoOnlineUsers(shoDB)
                    For lngOthOOC = 1 To 2
                        If lngOthOOC = 1 Then
                            strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strAccountNumber & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(shoDB) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(shoDB, intTemp) & "'"
                            strSQL = strSQL & ");"
                        ElseIf lngOthOOC = 2 Then
                            strSQL = "INSERT INTO DranoRenMA (AccountNumber, OnlineID, WhoFor"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strAccountNumber & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(shoDB) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(shoDB, intTemp) & "'"
                            strSQL = strSQL & ");"
                        End If
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        m_shoUseDatabase = 2
                        WriteMain()
                    Next lngOthOOC
                Next intTemp
            Next lngLoopCount
        End If

        ' Shown after the last account, and also when ToPurge has no rows.
        MsgBox("Done")

    End Sub

    ''' <summary>
    ''' Deletes every creditor whose Active_Creditor is False in one statement, with no
    ''' confirmation.
    ''' </summary>
    Private Sub cmdDeleteCreditors_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteCreditors.Click
        Dim strSQL As String

        strSQL = "DELETE FROM Creditors WHERE Active_Creditor = False;"

        ' GetConnection runs only when m_Connection is closed or broken; the delete then goes
        ' through m_command.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_command.CommandText = strSQL
        m_command.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Removes inactive debtors together with their DebtorIndex and DebtorLetters rows.
    ''' </summary>
    Private Sub cmdDeleteDebtors_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteDebtors.Click
        Dim strSQL As String
        Dim lngLoopCount As Int64
        Dim strIdNumber As String

        ' Inactive ids are read before anything is deleted, because the final Debtors delete
        ' removes the rows this query selects.
        strSQL = "SELECT IDNUMBER FROM Debtors WHERE Active_Debtor = False;"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
        ' Clear empties m_recSelectDel first, since Fill adds to the rows already in the table and
        ' a second click would otherwise repeat earlier ids.
        m_recSelectDel.Clear()
        m_daDataAdapter.Fill(m_recSelectDel)

        If m_recSelectDel.Rows.Count > 0 Then
            For lngLoopCount = 0 To m_recSelectDel.Rows.Count - 1
                strIdNumber = Trim(m_recSelectDel.Rows(lngLoopCount).Item("IDNUMBER").ToString)

                strSQL = "DELETE FROM DebtorIndex"
                strSQL = strSQL & " WHERE IDNUMBER = '" & strIdNumber & "';"

                ' The state is rechecked before every command, so a connection lost partway
                ' through the loop is reopened before the next delete.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                m_command.CommandText = strSQL
                m_command.ExecuteNonQuery()

                strSQL = "DELETE FROM DebtorLetters"
                strSQL = strSQL & " WHERE IDNUMBER = '" & strIdNumber & "';"

                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                m_command.CommandText = strSQL
                m_command.ExecuteNonQuery()

            Next lngLoopCount
        End If

        ' The debtor rows go last, after their index and letter rows for every id read above.
        strSQL = "DELETE FROM Debtors WHERE Active_Debtor = False;"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_command.CommandText = strSQL
        m_command.ExecuteNonQuery()

    End Sub

End Class
