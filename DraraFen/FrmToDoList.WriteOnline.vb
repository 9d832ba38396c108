' Handles writes, navigation and report lists for the to-do form. WriteOnline runs the current
' m_strSQL on one of five connection/command pairs, chosen by m_shoUseDatabase or else
' p_shoDataBase, and retries failed statements. The report routines build a SELECT into m_strSQL,
' call ReadData with m_strWhichRead set to "x", and fill lstHistory from m_recSelectX. Each list
' row ends with "#" and an account number, which the double-click handlers cut out before they
' open FrmAccount. Before that form is shown they set m_shoChange, txtPopChange and the p_
' globals, and close connections.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub WriteOnline()
        ' Zero means no override, so the default database is used. A caller can set
        ' m_shoUseDatabase to 1-5 before calling to send one statement elsewhere; it is reset to 0
        ' on every exit path, so the override lasts for one call only.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs before the Select, and m_strSQL is only copied into the command after it
        ' returns.
        Call OnlineSQL()
        ' A value outside 1-5 matches no case, so nothing executes and only the reset at the end
        ' runs.
        Select Case m_shoUseDatabase
            Case 1
                ' The connection is reopened only when Closed or Broken, so a connection that is
                ' already open is reused as is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                ' Each branch makes at most three attempts. Before each retry it waits p_shoTimer
                ' * 2 milliseconds and reopens a dropped connection. For example, with p_shoTimer
                ' = 500 each wait is 1000 ms, and a statement that fails three times blocks the UI
                ' thread for about 2 seconds before the message appears.
                Try
                    ' m_lngReturn gets the affected-row count. It is set only by a successful
                    ' attempt, so after a third failure it still holds the value from an earlier
                    ' call.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex3 As Exception
                            ' The message includes m_strErrorLine as recorded by the caller, the
                            ' exception details and the failing SQL text.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & (vbCrLf) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                            ' The override is cleared before the early exit, as on the normal
                            ' path, so the next call falls back to p_shoDataBase.
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern as case 1, using the second connection and command pair.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & (vbCrLf) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern, third connection and command pair.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & (vbCrLf) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern, fourth connection and command pair.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & (vbCrLf) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern, fifth connection and command pair.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & (vbCrLf) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
        ' Reached after a successful attempt or an unmatched value; clears the one-call database
        ' override.
        m_shoUseDatabase = 0
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Both flags are set before Close so they are already in place when the closing code runs.
        m_shoSkipClose = 1
        p_shoDontCloseMain = 1
        Me.Close()
    End Sub

    Private Sub LstMotionsList_DoubleClick(sender As Object, e As EventArgs) Handles lstMotionsList.DoubleClick
        ' The selection part runs only when an item is picked. The GetMotions call below still
        ' runs without a selection if a motion name remains from before.
        If lstMotionsList.SelectedIndex > -1 Then
            m_strMotionName = lstMotionsList.Text
            ' Drops the leftmost seven characters of the row and trims the rest, e.g. "1234567
            ' Motion A" gives "Motion A". Rows are expected to carry at least seven leading
            ' characters.
            m_strMotionName = Trim(Microsoft.VisualBasic.Right(m_strMotionName, Len(m_strMotionName) - 7))
            ' The selection is cleared so the same row can be double-clicked again.
            lstMotionsList.SelectedIndex = -1
            ' Picking the motion that is already loaded returns without rebuilding either list.
            If m_strOldMotionName = m_strMotionName Then Exit Sub
            m_strOldMotionName = m_strMotionName
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call PopMotionList()
        End If
        ' m_shoDoingMotion is 1 only while GetMotions runs and is back to 0 afterwards.
        m_shoDoingMotion = 1
        If m_strMotionName > "" Then Call GetMotions()
        m_shoDoingMotion = 0
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub LstMotions_DoubleClick(sender As Object, e As EventArgs) Handles lstMotions.DoubleClick
        Dim strMotion As String
        If lstMotions.SelectedIndex <= -1 Then Exit Sub
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        strMotion = lstMotions.Text
        Do
            ' Each pass removes everything up to and including the first "#", so the loop leaves
            ' the text after the last "#". For example, "Smith  #12#A100" gives "12#A100", then
            ' "A100". With no "#", InStr returns 0, Right keeps the whole string and the loop
            ' stops.
            strMotion = Strings.Right(strMotion, Len(strMotion) - InStr(strMotion, "#"))
        Loop While InStr(strMotion, "#") <> 0
        p_strAccountNumber = strMotion
        p_strFromScreen = "todolistmotions"
        p_strLastToDo = "motions"
        ' m_shoChange is 0 while txtPopChange is assigned and 1 again afterwards, so any code that
        ' checks it during that assignment sees 0.
        m_shoChange = 0
        txtPopChange.Text = "todolist"
        m_shoChange = 1
        ' Connections are closed before FrmAccount is shown, and this form is hidden last, not
        ' closed.
        Call CloseConnections()
        FrmAccount.Show()
        Windows.Forms.Cursor.Current = Cursors.Default
        Me.Hide()
    End Sub

    Private Sub NewIDNumber()
        'NewIDNumber is a current date then turning into a 20 character number. Used for ID field in table
        'Problems with time is when adding 2 items in same second, the new ID is the same between the two
        ' the sleep after creates new time stamp
        Dim strX As String = ""
        Dim lngX As Long
        Dim strDateTime As Date = Now.ToUniversalTime()
        Dim strTemp As String
        Dim strTemp2 As String
        ' The format has no separators, so the filter below keeps all fourteen digits. A time of
        ' 09:05:07, for instance, gives 090507 as the last six digits. The filter only matters if
        ' the format string gains separators.
        strTemp = strDateTime.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        For lngX = 1 To Len(strTemp)
            strTemp2 = Mid(strTemp, lngX, 1)
            If strTemp2 <> " " And strTemp2 <> ":" And strTemp2 <> "/" Then strX = strX & strTemp2
        Next lngX
        ' p_strComputerNumber is appended so that two machines writing in the same second still
        ' get different IDs.
        m_strNewIDNumber = strX & p_strComputerNumber
        Threading.Thread.Sleep(1100)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Hides the shared panel that holds lstHistory for the history, balance and payment lists.
        Panel15.Visible = False
    End Sub

    Private Sub PopHistoryList()
        Dim strSQL As String
        Dim lngX As Long
        Dim strX As String
        Dim strHistory As String
        Dim strAccountNumber As String
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' lstHistory is shared by all the report lists, so it is cleared before every fill, and
        ' Label33 tells which list is showing.
        lstHistory.Items.Clear()
        Label33.Text = "Print History"
        strSQL = "SELECT PrintHistory.* FROM PrintHistory"
        ' Single quotes are doubled so that an OnlineID with an apostrophe stays inside the SQL
        ' string literal.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Descending AutoNumber shows the most recent entries first.
        strSQL = strSQL & " ORDER BY AutoNumber Desc;"
        m_strSQL = strSQL
        ' Records the line number for the error message in WriteOnline. StackFrame(True) reports 0
        ' when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "x" goes with m_recSelectX, the table read below after ReadData returns.
        m_strWhichRead = "x"
        Call ReadData()
        If m_recSelectX.Rows.Count > 0 Then
            For lngX = 0 To m_recSelectX.Rows.Count - 1
                strHistory = Trim(m_recSelectX.Rows(lngX).Item("HistoryRemark").ToString())
                strAccountNumber = Trim(m_recSelectX.Rows(lngX).Item("AccountNumber").ToString())
                strX = strHistory & Space(300)
                ' The remark is padded and cut to exactly 230 characters, then followed by three
                ' spaces and "#" plus the account. The account therefore starts at column 235 and
                ' is the last "#" field that LstHistory_DoubleClick extracts.
                strX = Strings.Left(strX, 230) & Space(3) & "#" & strAccountNumber
                lstHistory.Items.Add(strX)
            Next lngX
        End If
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopAccountBalance()
        Dim strSQL As String
        Dim lngX As Long
        Dim strX As String
        Dim strBalance As String
        Dim strCaseNumber As String
        Dim strAccountNumber As String
        Dim strJD_Agreement_Name As String
        ' By default only accounts assigned to the current user are listed (shoWhichOnes = 1 with
        ' the user's ID).
        Dim shoWhichOnes As Short = 1
        Dim strWhichOnes As String = p_strUserID(p_shoDataBase)
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        lstHistory.Items.Clear()
        Label33.Text = "Accounts by Balance"
        ' Admin mode removes the user filter, but the block below can bring it back.
        If chkAdmin.Checked = True Then shoWhichOnes = 0
        ' When to-do selection mode is 1 and a person is chosen in lstWhoAssigned, the filter is
        ' set to that person, even if Admin is checked.
        If p_shoToDoSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            shoWhichOnes = 1
            strWhichOnes = Trim(lstWhoAssigned.Text)
        End If
        strSQL = "SELECT Payment1.CurrentBalance, Judgment.Casenumber, Judgment.AccountNumber, Judgment.JD_Agreement_Name"
        strSQL = strSQL & " FROM Judgment INNER JOIN Payment1 ON ((Judgment.OnlineID = Payment1.OnlineID) AND (Judgment.AccountNumber = Payment1.AccountNumber))"
        strSQL = strSQL & " WHERE judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        If shoWhichOnes = 1 Then strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhichOnes, "'", "''") & "'"

        ' With both boxes checked this adds " AND (Judgment.Judgment = True OR Judgment.Collection
        ' = True)". With one box it adds only that condition, and with neither box no type filter
        ' is added.
        If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
            strSQL = strSQL & " AND ("
            If chkSeeJudgments.Checked = True Then strSQL = strSQL & "Judgment.Judgment = True"
            If chkSeeCollections.Checked = True Then
                If chkSeeJudgments.Checked = True Then strSQL = strSQL & " OR "
                strSQL = strSQL & "Judgment.Collection = True"
            End If
            strSQL = strSQL & ")"
        End If

        ' Null is treated the same as False, so rows whose flags were never set still count as
        ' open, unpurged and unsatisfied.
        strSQL = strSQL & " AND (Judgment.Closed = False OR Judgment.closed is null)"
        strSQL = strSQL & " AND (Judgment.purged = False OR Judgment.purged is null)"
        strSQL = strSQL & " AND (Judgment.satisfied = False OR Judgment.satisfied is null)"

        ' rdoHighLow picks largest balances first; otherwise smallest first.
        If rdoHighLow.Checked = True Then
            strSQL = strSQL & " ORDER BY CurrentBalance Desc;"
        Else
            strSQL = strSQL & " ORDER BY CurrentBalance Asc;"
        End If

        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "x"
        Call ReadData()
        If m_recSelectX.Rows.Count > 0 Then
            For lngX = 0 To m_recSelectX.Rows.Count - 1
                strBalance = Trim(m_recSelectX.Rows(lngX).Item("CurrentBalance").ToString())
                strCaseNumber = Trim(m_recSelectX.Rows(lngX).Item("Casenumber").ToString())
                strAccountNumber = Trim(m_recSelectX.Rows(lngX).Item("AccountNumber").ToString())
                strJD_Agreement_Name = Trim(m_recSelectX.Rows(lngX).Item("JD_Agreement_Name").ToString())
                ' Fixed-width columns: the currency text is padded to 15 characters, the case
                ' number runs from column 19 to 53, and the name starts at column 57. For example,
                ' 1234.5 formats as "$1,234.50" under a US culture, in the current culture's
                ' format.
                strX = FormatCurrency(strBalance) & Space(20)
                strX = Strings.Left(strX, 15) & Space(3) & strCaseNumber & Space(35)
                ' Padding the name with 300 spaces pushes "#" and the account past the visible
                ' width of the list, while keeping them in the row for the double-click handler.
                strX = Strings.Left(strX, 53) & Space(3) & strJD_Agreement_Name & Space(300) & "#" & strAccountNumber
                lstHistory.Items.Add(strX)
            Next lngX
        End If
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub CmdShowPrintHistory_Click(sender As Object, e As EventArgs) Handles cmdShowPrintHistory.Click
        ' The button stays disabled while the list loads, so repeated clicks cannot start
        ' overlapping loads. It is re-enabled on both the empty and the non-empty path.
        cmdShowPrintHistory.Enabled = False
        Call PopHistoryList()
        ' An empty result shows a message and leaves the panel hidden.
        If lstHistory.Items.Count = 0 Then
            MsgBox("There are no records to view")
            cmdShowPrintHistory.Enabled = True
            Exit Sub
        End If
        ' BringToFront runs before Visible so the panel appears above the other controls.
        Panel15.BringToFront()
        Panel15.Visible = True
        cmdShowPrintHistory.Enabled = True
    End Sub

    Private Sub CmdAccountBalance_Click(sender As Object, e As EventArgs) Handles cmdAccountBalance.Click
        ' Same disable, load and show pattern as the print-history button, filling lstHistory with
        ' balances.
        cmdAccountBalance.Enabled = False
        Call PopAccountBalance()
        If lstHistory.Items.Count = 0 Then
            MsgBox("There are no records to view")
            cmdAccountBalance.Enabled = True
            Exit Sub
        End If
        Panel15.BringToFront()
        Panel15.Visible = True
        cmdAccountBalance.Enabled = True
    End Sub

    Private Sub LstHistory_DoubleClick(sender As Object, e As EventArgs) Handles lstHistory.DoubleClick
        Dim strHistory As String
        ' sender is accessed late-bound. An empty text or no selection returns before any globals
        ' change.
        If sender.text = "" Then Exit Sub
        If sender.SelectedIndex = -1 Then Exit Sub
        strHistory = sender.text
        ' Same "#" stripping as LstMotions_DoubleClick, leaving the account number after the last
        ' "#".
        Do
            strHistory = Strings.Right(strHistory, Len(strHistory) - InStr(strHistory, "#"))
        Loop While InStr(strHistory, "#") <> 0
        p_strAccountNumber = strHistory
        ' This one handler serves every list shown in lstHistory, so the same from-screen value is
        ' set whichever list was showing. Unlike the motions handler, it does not set
        ' p_strLastToDo.
        p_strFromScreen = "todolistprinthistory"
        m_shoChange = 0
        txtPopChange.Text = "todolist"
        m_shoChange = 1
        Call CloseConnections()
        FrmAccount.Show()
        Windows.Forms.Cursor.Current = Cursors.Default
        ' The panel is hidden before this form is hidden, so it starts closed when the form is
        ' shown again.
        Panel15.Visible = False
        Me.Hide()
    End Sub

    Private Sub CmdShowPayments_Click(sender As Object, e As EventArgs) Handles cmdShowPayments.Click
        ' Same disable, load and show pattern, using PopPaymentHistory to fill the shared
        ' lstHistory.
        cmdShowPayments.Enabled = False
        Call PopPaymentHistory()
        If lstHistory.Items.Count = 0 Then
            MsgBox("There are no records to view")
            cmdShowPayments.Enabled = True
            Exit Sub
        End If
        Panel15.BringToFront()
        Panel15.Visible = True
        cmdShowPayments.Enabled = True
    End Sub

End Class
