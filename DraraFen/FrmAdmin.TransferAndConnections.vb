' Shows a debtor's remarks, reassigns an account to another collector, opens the form's database
' connections with retry, locks the transfer list and opens the account screen. Each query is
' built as a SQL string with single quotes doubled, placed in m_strSQL along with the source line
' number in m_strErrorLine, and run by ReadData or WriteData. A read's rows come back in
' m_recSelect1 when m_strWhichRead is "1". A transfer updates Judgment and then Payment1, and
' after each update it rebuilds that table's untagged DranoRenRI rows with one row per online
' user. Each GetConnection routine retries one connection silently before asking the user, and
' closes the form if the user declines.
Imports System.Data.OleDb

Partial Public Class FrmAdmin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the Remarks for one debtor into txtDebtorNotes. It runs when a debtor is selected or
    ''' when m_shoDebtorNotes is 1. That flag makes it read the first list item instead of the
    ''' selection, and it is reset to 0 before the query so the override applies to one call only.
    ''' </summary>
    Private Sub ShowDebtorNotes()
        '***************************************************************************************************
        '   Routine:   ShowDebtorNotes
        '
        '   Description:  Displays the debtor notes
        '***************************************************************************************************
        Dim recPopulate As DataTable
        Dim shoToDo As Short
        Dim strTest As String
        Dim strSQL As String
        Dim strIDNumber As String
        '
        shoToDo = 0
        If lstDebtors.SelectedIndex > -1 Then
            shoToDo = 1
        End If

        If m_shoDebtorNotes = 1 Then
            shoToDo = 1
        End If
        '
        ' Debtor Notes
        If shoToDo = 1 Then
            ' The box is cleared first, so it stays empty when no row matches or the row has no
            ' remarks.
            txtDebtorNotes.Text = ""
            '
            Cursor.Current = Cursors.WaitCursor
            '
            If m_shoDebtorNotes = 1 Then
                ' The first item is used untrimmed, while the selected-item path below trims its
                ' text.
                strIDNumber = lstDebtors.Items(0)
            Else
                strIDNumber = Trim(lstDebtors.Text)
            End If
            '
            m_shoDebtorNotes = 0
            Do
                ' Each pass drops everything up to and including the first '#', so only the text
                ' after the last '#' is kept: "A#B#C" becomes "B#C" and then "C". With no '#',
                ' InStr returns 0, Right keeps the whole string, and the loop ends after one pass.
                strIDNumber = Strings.Right(strIDNumber, Strings.Len(strIDNumber) - Strings.InStr(strIDNumber, "#"))
            Loop While Strings.InStr(strIDNumber, "#") <> 0
            '
            strSQL = "SELECT Remarks FROM Debtors"
            ' Doubling single quotes keeps an ID that contains an apostrophe inside the SQL string
            ' literal.
            strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
            ' Rows flagged for deletion are excluded; a NULL flag counts as not deleted.
            strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            ' Results are limited to the current database's OnlineID, so the same IDNumber under
            ' another OnlineID is ignored.
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            '
            m_strSQL = strSQL
            ' Records this statement's source line number for error reporting; GetFileLineNumber
            ' gives 0 when no debug symbols are available.
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            ' ReadData reads m_strSQL, and the result is taken from m_recSelect1, which pairs with
            ' the "1" set here.
            m_strWhichRead = "1"
            ReadData()
            recPopulate = m_recSelect1
            '
            If recPopulate.Rows.Count > 0 Then
                strTest = recPopulate.Rows(0).Item("Remarks").ToString
                If strTest > "" Then
                    txtDebtorNotes.Text = strTest
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reassigns the account shown in lblAccountNumber to the collector clicked in lstTransfer. An
    ''' account must be loaded and the owed total must be zero. The user confirms, the list is
    ''' locked, and both tables plus their DranoRenRI sync rows are rewritten before the WIP list is
    ''' refreshed.
    ''' </summary>
    Private Sub LstTransfer_Click(sender As Object, e As EventArgs) Handles lstTransfer.Click
        '***************************************************************************************************
        '   Routine:   LstTransfer_Click
        '
        '   Description:  Handles what happens when someone clicks on a collector in the transfer list
        '***************************************************************************************************
        Dim strSQL As String
        Dim strAccountNumber As String
        Dim strFinal As String
        Dim strTable As String
        Dim strRecordID As String
        Dim intLoop As Long
        Dim intSecond As Short
        Dim shoIndex As Short
        '
        If lblAccountNumber.Text = "" Then
            Exit Sub
        End If

        ' This is a literal text comparison, so any owed-total text other than exactly "$0.00"
        ' blocks the transfer.
        If lblOweTotal.Text <> "$0.00" Then
            MsgBox("You can not transfer this account since the collector owes money!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        '
        strSQL = ""
        shoIndex = lstTransfer.SelectedIndex
        If shoIndex > -1 Then
            Cursor.Current = Cursors.WaitCursor
            '
            strFinal = Trim(lstTransfer.Text)
            ' Keeps only the collector name before " - ": "Collector3 - 5 accounts" becomes
            ' "Collector3". Text without " - " is used whole.
            If InStr(strFinal, " - ") > 0 Then
                strFinal = Trim(Strings.Left(strFinal, InStr(strFinal, " - ") - 1))
            End If
            strAccountNumber = lblAccountNumber.Text
            '
            lstTransfer.SelectedIndex = -1

            Dim Message, Title As String
            Dim MyValue As MsgBoxResult
            Dim Style As MsgBoxStyle
            Message = "Are you sure you want to transfer this account to:  " & strFinal
            Style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
            Title = "Transfer Account?"
            MyValue = MsgBox(Message, Style, Title)
            If MyValue = vbNo Then
                Exit Sub
            End If

            ' Locking matches the state CmdLock_Click sets, so the next press of cmdLock unlocks
            ' the list again.
            lstTransfer.Enabled = False
            cmdLock.Text = "Unlock Transfer List"
            '
            For intLoop = 1 To 2
                Select Case intLoop
                    Case 1
                        strSQL = "UPDATE Judgment SET WhoAssigned = '" & Replace(strFinal, "'", "''") & "'"
                        ' The UTC time is converted to text with the current culture's default
                        ' DateTime format.
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
                        strSQL &= ", RequestClose = FALSE"
                    Case 2
                        strSQL = "UPDATE Payment1 SET WhoAssigned = '" & Replace(strFinal, "'", "''") & "'"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
                End Select
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                '
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteData()
                '
                ' Sync changes
                Select Case intLoop
                    ' For each updated table, untagged DranoRenRI rows for this record are deleted
                    ' and then recreated, one per online user from 1 to p_shoOnlineUsers. With 3
                    ' users that is 3 inserts per table, or 6 per transfer. A count of 0 leaves no
                    ' rows after the delete.
                    Case 1
                        strTable = "Judgment"
                        ' strRecordID already has its quotes doubled, so it is embedded below
                        ' without a further Replace.
                        strRecordID = Replace(strAccountNumber, "'", "''")
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                        ' Rows with a non-empty Tagged value are left in place and are not
                        ' duplicated by the inserts.
                        strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteData()
                        For intSecond = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL &= ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intSecond) & "'"
                            strSQL = strSQL & ", '" & strTable & "'"
                            strSQL &= ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteData()
                        Next intSecond
                    ' Same delete-then-insert sync as for Judgment, keyed on WhichTable =
                    ' "Payment1".
                    Case 2
                        strTable = "Payment1"
                        strRecordID = Replace(strAccountNumber, "'", "''")
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                        strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteData()
                        For intSecond = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL &= ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intSecond) & "'"
                            strSQL = strSQL & ", '" & strTable & "'"
                            strSQL &= ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteData()
                        Next intSecond
                End Select
            Next intLoop
            '
            If Trim(UCase(lblUserName.Text)) = "< SELECT ALL >" Then
                PopulateWIPAll()
            Else
                PopulateWIP()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Makes sure m_Connection is open. A Broken connection is closed first because Open is only
    ''' valid from the Closed state. Open, Connecting or executing connections are left alone.
    ''' </summary>
    Private Sub GetConnection()
        '***************************************************************************************************
        '   Routine:   GetConnection
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        '
        Cursor.Current = Cursors.Default
        Exit Sub
        '
ErrorHandler:
        ' shoRetry starts at 0 on each call. Errors 1 through 9 re-run the failing statement at
        ' once with no delay, and the tenth error asks the user.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        ' On No, m_shoWhereToGo is set to 0 and the form is closed. The routine then returns to
        ' its caller with the connection still not open.
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' On Yes, the failing statement runs again. shoRetry is already at least 10, so every
            ' later failure asks the user again instead of retrying silently.
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionDB1. It differs from GetConnection in two ways:
    ''' the cursor is not reset on success, and declining also sets p_shoSkipShutDown to 1 before
    ''' closing.
    ''' </summary>
    Private Sub GetConnectionDB1()
        '***************************************************************************************************
        '   Routine:   GetConnectionDB1
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        '
        Exit Sub
        '
ErrorHandler:
        ' Nine silent retries and then a prompt, the same as in GetConnection.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionDB2. The cursor is not reset on success, and
    ''' declining closes the form without setting p_shoSkipShutDown.
    ''' </summary>
    Private Sub GetConnectionDB2()
        '***************************************************************************************************
        '   Routine:   GetConnectionDB2
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        '
        Exit Sub
        '
ErrorHandler:
        ' After the user answers Yes, shoRetry stays at 10 or more, so each further failure
        ' prompts again.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionDB3, with the same decline handling as
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB3()
        '***************************************************************************************************
        '   Routine:   GetConnectionDB3
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        '
        Exit Sub
        '
ErrorHandler:
        ' Nine silent retries and then a prompt, the same as in the other routines.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionDB4, with the same decline handling as
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB4()
        '***************************************************************************************************
        '   Routine:   GetConnectionDB4
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If
        '
        Exit Sub
        '
ErrorHandler:
        ' Nine silent retries and then a prompt, the same as in the other routines.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionDB5, with the same decline handling as
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB5()
        '***************************************************************************************************
        '   Routine:   GetConnectionDB5
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If
        '
        Exit Sub
        '
ErrorHandler:
        ' Nine silent retries and then a prompt, the same as in the other routines.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern for m_ConnectionW. Like GetConnection, it resets the cursor on
    ''' success and closes the form on decline without setting p_shoSkipShutDown.
    ''' </summary>
    Private Sub GetConnectionW()
        '***************************************************************************************************
        '   Routine:   GetConnectionW
        '
        '   Description:  Establishes the connection for the db
        '***************************************************************************************************
        Dim shoRetry As Short
        Dim strMessage As String
        Dim strTitle As String
        Dim intAnswer As Short
        '
        On Error GoTo ErrorHandler
        '
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If
        '
        Cursor.Current = Cursors.Default
        Exit Sub
        '
ErrorHandler:
        ' Nine silent retries and then a prompt, with "(W)" in the message so the user can tell
        ' this connection from m_Connection.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Your local server is busy (W). Do you want to try to reconnect?"
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, strTitle)
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Toggles lstTransfer between enabled and disabled. The button text always names the action
    ''' the next click will perform, the same text LstTransfer_Click sets after a transfer.
    ''' </summary>
    Private Sub CmdLock_Click(sender As Object, e As EventArgs) Handles cmdLock.Click
        '***************************************************************************************************
        '   Routine:   CmdLock_Click
        '
        '   Description:  Locks or unlocks the list of collectors so that the admin doesn't accidently choose
        '   the wrong one to transfer the account to.
        '***************************************************************************************************
        '
        If lstTransfer.Enabled = True Then
            lstTransfer.Enabled = False
            cmdLock.Text = "Unlock Transfer List"
        Else
            lstTransfer.Enabled = True
            cmdLock.Text = "Lock Transfer List"
        End If

    End Sub

    ''' <summary>
    ''' Opens the account screen for the account shown here. It passes the account number and
    ''' "admin" as the source screen through p_strAccountNumber and p_strFromScreen. Connections are
    ''' closed before each attempt to show FrmAccount, and the admin form is hidden and its WIP list
    ''' refreshed only after one attempt succeeds.
    ''' </summary>
    Private Sub CmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        '***************************************************************************************************
        '   Routine:   CmdAccount_Click
        '
        '   Description:  This routine will take you to the account screen.
        '***************************************************************************************************
        '
        If lblAccountNumber.Text = "" Then
            MsgBox("Unable to take you to the account!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        '
        p_strAccountNumber = lblAccountNumber.Text
        p_strFromScreen = "admin"
        '
        Try
            ' CloseConnections runs before every Show attempt, including the retry below.
            Call CloseConnections()
            FrmAccount.Show()
        Catch ex As Exception

            ' Any exception from showing FrmAccount leads to the report runtime install path; the
            ' exception itself is not inspected.
            MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@software-downloads.example", MsgBoxStyle.Information)
            '
            Try
                ' Process.Start with a web address opens it through the system's default handler.
                ' The message box then blocks until the user confirms the install is finished, and
                ' FrmAccount is shown once more.
                System.Diagnostics.Process.Start("http://www.software-downloads.example/downloads/CRRuntime_12_3_mlb.msi")
                MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)

                Call CloseConnections()

                FrmAccount.Show()
            Catch ex2 As Exception
                MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.software-downloads.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                Call CloseConnections()
                ' If the second attempt also fails, FrmShutDown is closed and the routine exits,
                ' so this form is neither hidden nor refreshed.
                FrmShutDown.Close()
                Exit Sub
            End Try
        End Try

        ' Reached only after one of the two Show calls succeeded.
        Me.Hide()

        ' m_shoLastPop of 0 reloads the full WIP list, and any other value reloads the filtered
        ' list.
        If m_shoLastPop = 0 Then
            Call PopulateWIPAll()
        Else
            Call PopulateWIP()
        End If

    End Sub

    ''' <summary>
    ''' Sets m_shoCloseRequest to 1 for exactly one PopulateWIP call, then resets it to 0 so later
    ''' populates run without it.
    ''' </summary>
    Private Sub CmdRequest_Click(sender As Object, e As EventArgs) Handles cmdRequest.Click
        '***************************************************************************************************
        '   Routine:   CmdRequest_Click
        '***************************************************************************************************
        '
        m_shoCloseRequest = 1

        Call PopulateWIP()

        m_shoCloseRequest = 0
    End Sub


End Class
