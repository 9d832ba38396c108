' Two data readers and the preferences form's handlers for status entries and for leaving the
' form. ReadDataW and ReadOnline each fill one of several form-level DataSets, chosen by
' m_strWhichRead, from the SQL in m_strSQL. Each tries up to three times, reconnecting between
' tries, and then resets its selector fields so the next caller starts from the defaults. The
' status type 6 handlers add and delete rows in Status through WriteData. After a change they
' rebuild the untagged DranoRenWipe rows for the current OnlineID, one per online user.
' NewIDNumber builds a time-based ID in m_strNewIDNumber.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

#Region "Read Write DraraFen Database - ONLY USED ON PREFERENCES FORM"
    ''' <summary>
    ''' Callers must set m_strSQL, and may set m_strWhichRead and m_strErrorLine, before calling.
    ''' The rows land in whichever DataSet m_strWhichRead picks, not in a return value.
    ''' </summary>
    Private Sub ReadDataW()

        ' Both sides go through UCase, so "pg" and "PG" pick the same DataSet, and any unmatched
        ' or empty selector falls to m_recSelect. The target is emptied before filling so old rows
        ' from an earlier read don't mix with the new result.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("PG")
                m_recSelectPG.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        'open connection
        If CInt(m_ConnectionW.State) = ConnectionState.Closed Or CInt(m_ConnectionW.State) = ConnectionState.Broken Then
            ' The connection is reopened only when Closed or Broken, so an already open connection
            ' is reused across reads.
            GetConnectionW()
        End If
        ' One adapter is built per call and reused by both retries below, so every attempt runs
        ' the same SQL text.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        ' Up to three Fill attempts are made, with each failure waiting p_shoTimer * 2
        ' milliseconds before the next. For example, a p_shoTimer of 500 gives a one-second pause.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("PG")
                    m_daDataAdapterW.Fill(m_recSelectPG)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex5 As Exception
            'System.Data.OleDb.OleDbException -2147024748 (8005000c) Couldn't open SystemDB
            Thread.Sleep(p_shoTimer * 2)
            ' Before retrying, the connection is reopened if the failure left it Closed or Broken.
            If CInt(m_ConnectionW.State) = ConnectionState.Closed Or CInt(m_ConnectionW.State) = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' The target is cleared again before each retry so rows from a partly
                        ' failed Fill are not kept alongside the refilled ones.
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("PG")
                        m_recSelectPG.Clear()
                        m_daDataAdapterW.Fill(m_recSelectPG)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex6 As Exception
                'System.Data.OleDb.OleDbException -2147024748 (8005000c) Couldn't open SystemDB
                Thread.Sleep(p_shoTimer * 2)
                If CInt(m_ConnectionW.State) = ConnectionState.Closed Or CInt(m_ConnectionW.State) = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                ' This is the last attempt. Its failure is shown to the user and not rethrown, so
                ' the caller continues with an empty or partly filled DataSet.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("PG")
                            m_recSelectPG.Clear()
                            m_daDataAdapterW.Fill(m_recSelectPG)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex7 As Exception
                    ' The message includes m_strErrorLine, which the caller set beforehand, and
                    ' the SQL that failed. This lets the report point to the statement that was
                    ' run.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & _
                        Trim(Str(Err.Number)) & "    " & ex7.Message & "    " & ex7.StackTrace & _
                        "    " & ex7.Source & "    " & vbNewLine & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                         MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Resetting the selector means a later call that does not set m_strWhichRead fills
        ' m_recSelect.
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' This works like ReadDataW, but the selector picks among m_recSelect1, m_recSelectD,
    ''' m_recSelectA and m_recSelect. The connection comes from one of five databases chosen by
    ''' m_shoUseDatabase.
    ''' </summary>
    Private Sub ReadOnline()
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        'open connection
        If m_shoUseDatabase = 0 Then
            ' A zero m_shoUseDatabase means the caller did not choose a database, so the current
            ' p_shoDataBase is used.
            m_shoUseDatabase = p_shoDataBase
        End If
        ' OnlineSQL runs before the adapter is built from m_strSQL.
        OnlineSQL()
        ' Only values 1 to 5 create a new adapter. Any other value leaves m_daDataAdapterOnline as
        ' it was from an earlier call, and Fill runs on that.
        Select Case m_shoUseDatabase
            Case 1
                If CInt(m_ConnectionDB1.State) = ConnectionState.Closed Or CInt(m_ConnectionDB1.State) = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If CInt(m_ConnectionDB2.State) = ConnectionState.Closed Or CInt(m_ConnectionDB2.State) = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If CInt(m_ConnectionDB3.State) = ConnectionState.Closed Or CInt(m_ConnectionDB3.State) = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If CInt(m_ConnectionDB4.State) = ConnectionState.Closed Or CInt(m_ConnectionDB4.State) = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If CInt(m_ConnectionDB5.State) = ConnectionState.Closed Or CInt(m_ConnectionDB5.State) = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        ' The same three-attempt pattern as ReadDataW is used, but the reconnect step targets the
        ' database chosen above.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("D")
                    m_daDataAdapterOnline.Fill(m_recSelectD)
                Case UCase("A")
                    m_daDataAdapterOnline.Fill(m_recSelectA)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex5 As Exception
            'System.Data.OleDb.OleDbException -2147467259 (80004005) ODBC--connection to 'DraraFen1' failed.
            Thread.Sleep(p_shoTimer * 2)
            ' Only the selected database's connection is checked and reopened. The existing
            ' adapter is kept for the retry.
            Select Case m_shoUseDatabase
                Case 1
                    If CInt(m_ConnectionDB1.State) = ConnectionState.Closed Or CInt(m_ConnectionDB1.State) = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case 2
                    If CInt(m_ConnectionDB2.State) = ConnectionState.Closed Or CInt(m_ConnectionDB2.State) = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case 3
                    If CInt(m_ConnectionDB3.State) = ConnectionState.Closed Or CInt(m_ConnectionDB3.State) = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case 4
                    If CInt(m_ConnectionDB4.State) = ConnectionState.Closed Or CInt(m_ConnectionDB4.State) = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case 5
                    If CInt(m_ConnectionDB5.State) = ConnectionState.Closed Or CInt(m_ConnectionDB5.State) = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
            End Select
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Each retry clears its target first so a partial earlier Fill leaves no
                        ' duplicate rows.
                        m_recSelect1.Clear() : m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("D")
                        m_recSelectD.Clear() : m_daDataAdapterOnline.Fill(m_recSelectD)
                    Case UCase("A")
                        m_recSelectA.Clear() : m_daDataAdapterOnline.Fill(m_recSelectA)
                    Case Else
                        m_recSelect.Clear() : m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex6 As Exception
                'System.Data.OleDb.OleDbException -2147467259 (80004005) ODBC--connection to 'DraraFen1' failed.
                Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoUseDatabase
                    Case 1
                        If CInt(m_ConnectionDB1.State) = ConnectionState.Closed Or CInt(m_ConnectionDB1.State) = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If CInt(m_ConnectionDB2.State) = ConnectionState.Closed Or CInt(m_ConnectionDB2.State) = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If CInt(m_ConnectionDB3.State) = ConnectionState.Closed Or CInt(m_ConnectionDB3.State) = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If CInt(m_ConnectionDB4.State) = ConnectionState.Closed Or CInt(m_ConnectionDB4.State) = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If CInt(m_ConnectionDB5.State) = ConnectionState.Closed Or CInt(m_ConnectionDB5.State) = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
                ' This is the final attempt. A failure here is only reported in a message box.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear() : m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("D")
                            m_recSelectD.Clear() : m_daDataAdapterOnline.Fill(m_recSelectD)
                        Case UCase("A")
                            m_recSelectA.Clear() : m_daDataAdapterOnline.Fill(m_recSelectA)
                        Case Else
                            m_recSelect.Clear() : m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select

                Catch ex7 As Exception
                    ' The SQL and m_strErrorLine are included so the failing statement can be
                    ' identified from the message alone.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & _
                        Trim(Str(Err.Number)) & "    " & ex7.Message & "    " & ex7.StackTrace & _
                        "    " & ex7.Source & "    " & vbNewLine & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                        MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors return to their defaults, so the next ReadOnline uses p_shoDataBase and
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Builds an ID from the current UTC time as yyyyMMddHHmmss digits, then adds
    ''' p_strComputerNumber. For example, a time part "5:06:07 PM" becomes "170607".
    ''' </summary>
    Private Sub NewIDNumber()
        Dim lngCtr As Long
        Dim strID As String
        Dim strTemp As String
        Dim strTempText As String

        strID = ""
        ' The invariant culture and UTC keep the 14-digit stamp the same regardless of regional
        ' settings or time zone.
        strTempText = Now.ToUniversalTime.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        ' Each character is copied unless it is a space, colon or slash. The yyyyMMddHHmmss format
        ' yields digits, which are all copied.
        For lngCtr = 1 To Len(strTempText)
            strTemp = Mid(strTempText, lngCtr, 1)
            If strTemp <> " " And strTemp <> ":" And strTemp <> "/" Then
                strID = strID & strTemp
            End If
        Next lngCtr

        ' The computer number is appended so two machines creating an ID in the same second still
        ' get different values.
        m_strNewIDNumber = strID & p_strComputerNumber

        ' The stamp only resolves to whole seconds. Waiting just over one second ensures the next
        ' call produces a later stamp and so a different ID.
        System.Threading.Thread.Sleep(1100)

    End Sub
#End Region

#Region "Status Buttons"
    ''' <summary>
    ''' Any edit to the name marks the entry as changed by enabling its save button.
    ''' </summary>
    Private Sub txtStatusName3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatusName3.TextChanged
        cmdStatusSave3.Enabled = True
    End Sub
    Private Sub txtStatusName4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatusName4.TextChanged
        cmdStatusSave4.Enabled = True
    End Sub
    ''' <summary>
    ''' Starts a new type 6 entry by blanking and unlocking both edit boxes. New stays disabled
    ''' until the save handler turns it back on.
    ''' </summary>
    Private Sub cmdStatusNew6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew6.Click
        cmdStatusNew6.Enabled = False
        txtStatusName6.Text = ""
        txtStatusAmount6.Text = ""

        txtStatusName6.Enabled = True
        txtStatusAmount6.Enabled = True

        txtStatusName6.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the selected type 6 entry from the list and from Status. It then rebuilds the
    ''' untagged DranoRenWipe rows for this OnlineID.
    ''' </summary>
    Private Sub cmdStatusDelete6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusDelete6.Click
        Dim strMsg As String
        Dim intStyle As MsgBoxStyle
        Dim strTitle As String
        Dim strResponse As MsgBoxResult
        Dim strFrom As String
        Dim strStatus As String
        Dim ShoUsers As Short

        ' With nothing selected, the handler does nothing.
        If lstStatus6.SelectedIndex > -1 Then
            strFrom = lstStatus6.Text

            strMsg = "Do you want to delete " & strFrom & "?"
            ' DefaultButton2 makes No the default, so pressing Enter at the prompt cancels the
            ' delete.
            intStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + _
                     MsgBoxStyle.DefaultButton2
            strTitle = "DELETE Name?"
            strResponse = MsgBox(strMsg, intStyle, strTitle)
            If strResponse = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Clears the edit boxes only when they hold the entry being deleted. It compares
            ' against name, three spaces and amount.
            If txtStatusName6.Text & "   " & txtStatusAmount6.Text = strFrom Then
                txtStatusName6.Text = ""
                txtStatusAmount6.Text = ""

                txtStatusName6.Enabled = False
                txtStatusAmount6.Enabled = False
            End If

            ' Delete is disabled after use, so another deletion needs a new list selection.
            cmdStatusDelete6.Enabled = False
            cmdStatusNew6.Enabled = False

            ' The entry is removed from the list before the database write, so it disappears even
            ' if WriteData fails.
            lstStatus6.Items.Remove(lstStatus6.Text)

            ' The list text is used whole as the key. Save stores StatusName as name, three spaces
            ' and amount, so this matches the stored row. Apostrophes are doubled so the value
            ' stays inside its SQL quotes.
            strStatus = "DELETE FROM Status WHERE StatusName = '" & Replace(strFrom, "'", "''") & "'"
            strStatus = strStatus & " AND StatusType = " & "'" & "6" & "'"
            strStatus = strStatus & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            ' This records the current source line for error messages. StackFrame(True) asks for
            ' file details, and the number is 0 when no debug symbols are available.
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strStatus
            WriteData()

            ' The DranoRenWipe rebuild runs only when WriteData leaves a positive m_lngReturn. The
            ' save handler rebuilds without this check.
            If m_lngReturn > 0 Then 'must have been written so save all other users

                ' Only untagged rows, where Tagged is empty or NULL, are removed. Tagged rows for
                ' the OnlineID stay.
                strStatus = "DELETE FROM DranoRenWipe"
                strStatus = strStatus & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strStatus = strStatus & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strStatus
                WriteData()

                ' One row is written per online user of the current database, with the user array
                ' counted from 1. A user count of 0 inserts nothing.
                For ShoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strStatus = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    strStatus = strStatus & ") VALUES ("
                    strStatus = strStatus & "'" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                    strStatus = strStatus & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, ShoUsers), "'", "''") & "'"
                    strStatus = strStatus & ");"
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strStatus
                    WriteData()
                Next ShoUsers
            End If

            cmdStatusNew6.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Adds a type 6 entry whose StatusName combines the name and amount, writes it to Status,
    ''' rebuilds DranoRenWipe, and then reloads the lists.
    ''' </summary>
    Private Sub cmdStatusSave6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusSave6.Click
        Dim lngCtr As Long
        Dim strTempName As String
        Dim strKeyChar As String
        Dim strTempChar As String
        Dim ShoUsers As Short
        Dim StrSQL As String


        ' The name is trimmed in the box itself, so the trimmed text is what gets saved.
        txtStatusName6.Text = Trim(txtStatusName6.Text)
        ' The amount is checked first, so a blank amount is reported even when the name is blank
        ' too.
        If txtStatusAmount6.Text = "" Then
            MsgBox("You need to enter an amount for expense memo!")
            Exit Sub
        End If

        ' Any non-empty string compares greater than "", so a blank name makes the handler return
        ' quietly without saving.
        If Trim(txtStatusName6.Text) > "" Then

            lstStatus6.Enabled = False
            cmdStatusNew6.Enabled = False
            cmdStatusSave6.Enabled = False
            ' DoEvents lets the disabled controls repaint before the database writes.
            System.Windows.Forms.Application.DoEvents()

            'this is all for the quotes
            strTempName = txtStatusName6.Text
            ' Apostrophes are removed from the name rather than doubled. For example, "Bob's Fee"
            ' with amount "$12.50" is stored as "Bobs Fee   $12.50", and the cleaned name also
            ' shows in the box.
            If InStr(strTempName, "'") > 0 Then

                strKeyChar = ""

                For lngCtr = 1 To Len(strTempName)
                    strTempChar = Mid(strTempName, lngCtr, 1)
                    If strTempChar = "'" Then
                    Else
                        strKeyChar = strKeyChar & strTempChar
                    End If
                Next lngCtr

                txtStatusName6.Text = strKeyChar

            End If

            StrSQL = "INSERT INTO Status ("
            StrSQL = StrSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            StrSQL = StrSQL & ") VALUES ("
            ' The name and amount are joined with three spaces. The delete handler relies on this
            ' form when it matches list text to StatusName.
            StrSQL = StrSQL & "'" & txtStatusName6.Text & "   " & Replace(txtStatusAmount6.Text, "'", "''") & "', " & "'" & "6" & "'"
            ' RecordStamp is the UTC time converted to text by the default string conversion, so
            ' its layout follows the current culture.
            StrSQL = StrSQL & ", '" & Now.ToUniversalTime & "'"
            StrSQL = StrSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = StrSQL
            WriteData()

            ' This runs whether or not the insert succeeded, removing untagged rows and writing
            ' one per online user, as in the delete handler.
            StrSQL = "DELETE FROM DranoRenWipe"
            StrSQL = StrSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            StrSQL = StrSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = StrSQL
            WriteData()
            ' When the user count is 0, the loop body never runs.
            For ShoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                StrSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                StrSQL = StrSQL & ") VALUES ("
                StrSQL = StrSQL & "'" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                StrSQL = StrSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, ShoUsers), "'", "''") & "'"
                StrSQL = StrSQL & ");"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = StrSQL
                WriteData()
            Next ShoUsers

            txtStatusName6.Text = ""
            txtStatusAmount6.Text = ""

            txtStatusName6.Enabled = False
            txtStatusAmount6.Enabled = False

            cmdStatusSave6.Enabled = False

            PopulateStatusList() ' must save in data for first delete
            cmdStatusNew6.Enabled = True
            lstStatus6.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Forces the amount into currency form when the box loses focus.
    ''' </summary>
    Private Sub txtStatusAmount6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatusAmount6.Leave
        'used to make sure AutoAmount and AutoHour are numeric or zero if blank

        If sender.text = "" Then
            ' A blank amount becomes "0" before formatting, so it ends up as zero currency and not
            ' as empty text.
            sender.text = "0"
        End If
        If IsNumeric(sender.Text) Then
            ' A -1 digit count uses the regional default number of decimals. For example, "12.5"
            ' shows as "$12.50" under US settings.
            sender.text = FormatCurrency(sender.text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            MsgBox(sender.Text & " is not a valid currency")
            sender.text = ""
            sender.Focus()
        End If

    End Sub
    ''' <summary>
    ''' This method has no Handles clause, so it runs only where it is attached or called. Unlike
    ''' the handler above, it leaves a blank box blank and does not put in zero.
    ''' </summary>
    Private Sub AutoAmounts_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        'needed to add because txtstatusamount4 has its own leave for payeetype3
        'used to make sure AutoAmount and AutoHour are numeric or zero if blank
        If Trim(sender.text) = "" Then
            ' Whitespace-only text is trimmed to empty and left that way.
            sender.text = Trim(sender.text)
        Else
            If IsNumeric(sender.Text) Then
                sender.text = FormatCurrency(sender.text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Else
                MsgBox(sender.Text & " is not a valid currency")
                sender.text = ""
                sender.Focus()
            End If
        End If
    End Sub
#End Region

#Region "Go Letters"
    ''' <summary>
    ''' Saves everything, sets m_shoGoLetters and closes the form.
    ''' </summary>
    Private Sub cmdSaveGoLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveGoLetters.Click
        SaveAll()
        m_shoGoLetters = 1
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets the same flag and closes the form without calling SaveAll, so unsaved edits on the form
    ''' are not written.
    ''' </summary>
    Private Sub cmdGoLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoLetters.Click
        m_shoGoLetters = 1
        Me.Close()
    End Sub
#End Region


End Class
