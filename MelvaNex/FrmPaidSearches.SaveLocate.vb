' Saves the locate definition held in this form's controls to the POELocates table, then rebuilds
' that record's rows in DranoRenRI with one row per online user. SaveLocate builds each SQL
' statement as text, stores it in m_strSQL with the current source line in m_strErrorLine, and
' then calls WriteData. WriteData runs the statement either on the shared connection or on one of
' five numbered connections, and tries up to three times before it shows an error. Callers learn
' the outcome only through m_blnWriteFailed, which they must check after every WriteData call
' before going on. The remaining helpers enable, disable or reset the editing controls, and
' NewIDNumber builds a record ID from the UTC time plus the computer number.
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True at the start of every WriteData call and cleared only when that call reaches its
    ''' end, so True afterwards means the statement was abandoned; SaveLocate and the Save click
    ''' handler both stop on it.
    ''' </summary>
    Private m_blnWriteFailed As Boolean

    ''' <summary>
    ''' Runs m_strSQL as a non-query and leaves the affected-row count in m_lngReturn; the caller
    ''' must set m_strSQL and m_strErrorLine first, and may set m_shoUseDatabase to pick a numbered
    ''' database.
    ''' </summary>
    Private Sub WriteData()

        ' Marked failed up front so that the Exit Sub after the third failed attempt leaves it
        ' True; only reaching the bottom of the method clears it.
        m_blnWriteFailed = True
        ' Zero means no database was chosen, so the default p_shoDataBase is used; only a
        ' successful run resets it to 0, so after a failure the chosen number is still set for the
        ' next call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' The per-database flag in m_shoUseLO picks the path: a value of 1 uses the shared
        ' m_Connection and m_command, and any other value calls OnlineSQL and then picks one of
        ' the five numbered connection and command pairs.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is reopened only when it is Closed or Broken; any other state, such
            ' as Open or Executing, is used as it is.
            If m_Connection.State = ConnectionState.Closed _
            Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' The text is assigned once, and both retries below run this same command object
            ' again.
            m_command.CommandText = m_strSQL
            Try
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' Waits twice p_shoTimer milliseconds before the second attempt (for example 1000
                ' ms when p_shoTimer is 500), then checks the connection again because the failure
                ' may have left it closed or broken.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed _
                Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    ' Second attempt; if it throws, the same wait and reconnect check run once
                    ' more.
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed _
                    Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    Try
                        ' Third and last attempt, so each statement runs at most three times with
                        ' two waits in between.
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex3 As Exception
                        ' Reports the final failure with the form name, the caller's recorded line
                        ' number, Err.Number, the exception's message, stack trace and source, and
                        ' the full SQL text, so the failing statement can be seen as it was.
                        MsgBox("DraraFen - " _
                               & Me.Name _
                               & " - Error Line Number: " _
                               & m_strErrorLine _
                               & "     Run Time Error Number: " _
                               & Trim(Str(Err.Number)) _
                               & "    " _
                               & ex3.Message _
                               & "    " _
                               & ex3.StackTrace _
                               & "    " _
                               & ex3.Source _
                               & "    " _
                               & vbCrLf _
                               & "    m_strSQL = " _
                               & m_strSQL _
                               & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                               MsgBoxStyle.Critical, Nothing)
                        ' Leaves with m_blnWriteFailed still True and m_shoUseDatabase not reset.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' Called on this path before a numbered connection is picked.
            OnlineSQL()
            ' The numbers 1 to 5 each have their own connection, reconnect routine and command;
            ' any other value matches no Case, so nothing runs and the method still falls through
            ' to the success reset below.
            Select Case m_shoUseDatabase
                Case 1
                    ' Same three-attempt pattern as the shared path, with GetConnectionDB1
                    ' reopening m_ConnectionDB1 when needed.
                    If m_ConnectionDB1.State = ConnectionState.Closed _
                    Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        ' Same wait of twice p_shoTimer milliseconds and reconnect check before
                        ' the retry.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed _
                        Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed _
                            Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " _
                                       & Me.Name _
                                       & " - Error Line Number: " _
                                       & m_strErrorLine _
                                       & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & "    " _
                                       & ex3.Message _
                                       & "    " _
                                       & ex3.StackTrace _
                                       & "    " _
                                       & ex3.Source _
                                       & "    " _
                                       & vbCrLf _
                                       & "    m_strSQL = " _
                                       & m_strSQL _
                                       & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical, Nothing)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2: the same retry sequence on m_ConnectionDB2 and m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed _
                    Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed _
                        Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed _
                            Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " _
                                       & Me.Name _
                                       & " - Error Line Number: " _
                                       & m_strErrorLine _
                                       & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & "    " _
                                       & ex3.Message _
                                       & "    " _
                                       & ex3.StackTrace _
                                       & "    " _
                                       & ex3.Source _
                                       & "    " _
                                       & vbCrLf _
                                       & "    m_strSQL = " _
                                       & m_strSQL _
                                       & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical, Nothing)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3: the same retry sequence on m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed _
                    Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed _
                        Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed _
                            Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " _
                                       & Me.Name _
                                       & " - Error Line Number: " _
                                       & m_strErrorLine _
                                       & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & "    " _
                                       & ex3.Message _
                                       & "    " _
                                       & ex3.StackTrace _
                                       & "    " _
                                       & ex3.Source _
                                       & "    " _
                                       & vbCrLf _
                                       & "    m_strSQL = " _
                                       & m_strSQL _
                                       & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical, Nothing)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4: the same retry sequence on m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed _
                    Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed _
                        Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed _
                            Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " _
                                       & Me.Name _
                                       & " - Error Line Number: " _
                                       & m_strErrorLine _
                                       & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & "    " _
                                       & ex3.Message _
                                       & "    " _
                                       & ex3.StackTrace _
                                       & "    " _
                                       & ex3.Source _
                                       & "    " _
                                       & vbCrLf _
                                       & "    m_strSQL = " _
                                       & m_strSQL _
                                       & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical, Nothing)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5: the same retry sequence on m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed _
                    Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed _
                        Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed _
                            Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " _
                                       & Me.Name _
                                       & " - Error Line Number: " _
                                       & m_strErrorLine _
                                       & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & "    " _
                                       & ex3.Message _
                                       & "    " _
                                       & ex3.StackTrace _
                                       & "    " _
                                       & ex3.Source _
                                       & "    " _
                                       & vbCrLf _
                                       & "    m_strSQL = " _
                                       & m_strSQL _
                                       & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical, Nothing)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Cleared so that the next call falls back to p_shoDataBase unless its caller picks a
        ' database again.
        m_shoUseDatabase = 0
        ' Reached when an attempt succeeded or when no numbered Case matched.
        m_blnWriteFailed = False

    End Sub

    ''' <summary>
    ''' Turns the editing inputs back on; unlike DisableLocateFields it leaves the command buttons
    ''' (move, remove, populate, save, rename, finalize) as they are, so those must be enabled
    ''' elsewhere.
    ''' </summary>
    Private Sub EnableLocateFields()

        lstAvailableName.Enabled = True
        lstMyFieldName.Enabled = True
        txtLocateName.Enabled = True
        txtNumberofdays.Enabled = True
        txtNumberOnList.Enabled = True
        chkNoUsePaidList.Enabled = True
        chkNoUseOnOther.Enabled = True
        chkNeedAddress.Enabled = True
        chkNeedSSN.Enabled = True
        txtExtraNumber.Enabled = True
        txtExtraName.Enabled = True
        txtRename.Enabled = True
        txtDaysOnList.Enabled = True
        txtRemarks.Enabled = True
        rdoTypePOE.Enabled = True
        rdoTypeBank.Enabled = True
        rdoTypeSkip.Enabled = True
        txtNumberOnList.Enabled = True
        txtMinNumber.Enabled = True
        txtBalanceDue.Enabled = True
        chkDoCollection.Enabled = True
        chkDoJudgment.Enabled = True

    End Sub
    ''' <summary>
    ''' Turns off the same editing inputs that EnableLocateFields turns on, and also the seven
    ''' command buttons that act on the locate.
    ''' </summary>
    Private Sub DisableLocateFields()

        lstAvailableName.Enabled = False
        lstMyFieldName.Enabled = False
        txtLocateName.Enabled = False
        txtNumberofdays.Enabled = False
        txtNumberOnList.Enabled = False
        chkNoUsePaidList.Enabled = False
        chkNoUseOnOther.Enabled = False
        chkNeedAddress.Enabled = False
        chkNeedSSN.Enabled = False
        txtExtraNumber.Enabled = False
        txtExtraName.Enabled = False
        txtRename.Enabled = False
        txtDaysOnList.Enabled = False
        txtRemarks.Enabled = False
        rdoTypePOE.Enabled = False
        rdoTypeBank.Enabled = False
        rdoTypeSkip.Enabled = False
        txtNumberOnList.Enabled = False
        txtMinNumber.Enabled = False
        txtBalanceDue.Enabled = False
        chkDoCollection.Enabled = False
        chkDoJudgment.Enabled = False
        ' These buttons are not re-enabled by EnableLocateFields; the Save click handler turns
        ' cmdPopulateLocate back on after a save.
        cmdMoveUp.Enabled = False
        cmdMoveDown.Enabled = False
        cmdRemoveField.Enabled = False
        cmdPopulateLocate.Enabled = False
        cmdSaveLocate.Enabled = False
        cmdRename.Enabled = False
        cmdFinalizeLocate.Enabled = False

    End Sub
    ''' <summary>
    ''' Empties both field lists and resets every input to its default value, then marks the locate
    ''' as unchanged.
    ''' </summary>
    Private Sub ClearLocateFields()

        lstAvailableName.Items.Clear()
        lstMyFieldName.Items.Clear()
        txtLocateName.Text = ""
        ' The numeric inputs hold text, so their defaults are strings such as "0" and "1";
        ' SaveLocate later writes them quoted.
        txtNumberofdays.Text = "0"
        ' Both of these options start checked, while the address and SSN options start unchecked.
        chkNoUsePaidList.Checked = True
        chkNoUseOnOther.Checked = True
        chkNeedAddress.Checked = False
        chkNeedSSN.Checked = False
        txtExtraNumber.Text = "0"
        txtExtraName.Text = "Extra"
        txtRename.Text = ""
        txtDaysOnList.Text = "0"
        ' All three type radio buttons start cleared, so no type is selected until the user picks
        ' one.
        rdoTypePOE.Checked = False
        rdoTypeBank.Checked = False
        rdoTypeSkip.Checked = False
        txtNumberOnList.Text = "1"
        txtMinNumber.Text = "1"
        ' The balance is kept as formatted currency text and is saved as a quoted string as it is.
        txtBalanceDue.Text = "$0.00"
        chkDoCollection.Checked = False
        chkDoJudgment.Checked = False
        txtRemarks.Text = ""
        ' SaveLocate also sets this to 0 after a full save.
        m_shoLocateChanged = 0

    End Sub
    ''' <summary>
    ''' Builds m_strNewIDNumber from the current UTC time to the second, followed by this computer's
    ''' number.
    ''' </summary>
    Private Sub NewIDNumber()
        Dim strTemp As String = ""
        Dim lngCount As Long
        Dim strUSE As String
        Dim dteTemp As Date
        Dim strTempReal As String
        Dim lngTempReal As Long

        ' UTC keeps IDs from different time zones in a single order and unaffected by local clock
        ' shifts.
        dteTemp = Now.ToUniversalTime
        ' The invariant-culture pattern yields exactly 14 digits (four for the year and two each
        ' for month, day, hour, minute and second).
        strTempReal = dteTemp.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        lngTempReal = Len(strTempReal)
        ' Drops spaces, colons and slashes; the digits-only pattern above contains none of these,
        ' so the 14 digits pass through unchanged.
        For lngCount = 1 To lngTempReal
            strUSE = Mid(strTempReal, lngCount, 1)
            If strUSE <> " " And strUSE <> ":" And strUSE <> "/" Then
                strTemp = strTemp & strUSE
            End If
        Next lngCount
        ' Adding the computer number lets two machines saving in the same second still get
        ' different IDs.
        m_strNewIDNumber = strTemp & p_strComputerNumber
        ' The timestamp only resolves to one second, so this 1.1-second pause makes the next call
        ' on this computer return a later second and a different ID.
        System.Threading.Thread.Sleep(1100)

    End Sub

    ''' <summary>
    ''' Runs the save; on failure it returns with the buttons unchanged, and on success it disables
    ''' Save, enables Populate and confirms to the user.
    ''' </summary>
    Private Sub CmdSaveLocate_Click(sender As Object, e As EventArgs) Handles cmdSaveLocate.Click
        SaveLocate()
        If m_blnWriteFailed Then Exit Sub
        cmdSaveLocate.Enabled = False
        cmdPopulateLocate.Enabled = True
        MsgBox("Save is Done")

    End Sub
    ''' <summary>
    ''' Writes the form's locate to POELocates, by insert for a new record or update for an existing
    ''' one, then replaces the untagged DranoRenRI rows for it; it stops at the first failed write.
    ''' </summary>
    Private Sub SaveLocate()
        Dim strTemp As String
        Dim shoCount As Short
        Dim strNumber As String
        Dim strWhichTable As String
        Dim strSTemp As String
        Dim strRemarks As String

        ' Every exit below resets the cursor to Default before leaving.
        Cursor.Current = Cursors.WaitCursor
        Dim strLocateName As String = Trim(txtLocateName.Text)
        ' Doubles each single quote so the name can sit inside a SQL string literal, for example
        ' it's becomes it''s; this loop does what Replace does for the other fields.
        If InStr(strLocateName, "'") > 0 Then
            Dim TempName As String = ""
            ' The length is held in a Short, so text longer than 32767 characters would overflow
            ' here.
            Dim lngLenName As Short = Len(strLocateName)
            For shoCount = 1 To lngLenName
                strSTemp = Mid(strLocateName, shoCount, 1)
                If strSTemp = "'" Then
                    TempName = TempName & "'"
                End If
                TempName = TempName & strSTemp
            Next shoCount
            strLocateName = TempName
        End If
        ' The extra name and the remarks get the same quote doubling before being put into the
        ' statement.
        Dim strExtraName As String = Trim(txtExtraName.Text)
        If InStr(strExtraName, "'") > 0 Then
            Dim TempName As String = ""
            Dim lngLenName As Short = Len(strExtraName)
            For shoCount = 1 To lngLenName
                strSTemp = Mid(strExtraName, shoCount, 1)
                If strSTemp = "'" Then
                    TempName = TempName & "'"
                End If
                TempName = TempName & strSTemp
            Next shoCount
            strExtraName = TempName
        End If

        strRemarks = Trim(txtRemarks.Text)
        If InStr(strRemarks, "'") > 0 Then
            Dim TempName As String = ""
            Dim lngLenName As Short = Len(strRemarks)
            For shoCount = 1 To lngLenName
                strSTemp = Mid(strRemarks, shoCount, 1)
                If strSTemp = "'" Then
                    TempName = TempName & "'"
                End If
                TempName = TempName & strSTemp
            Next shoCount
            strRemarks = TempName
        End If

        ' Runs on every save, including updates that never use the new ID, so each save pauses for
        ' at least 1.1 seconds.
        Call NewIDNumber()
        ' An empty m_strRecordID means this locate has never been saved, so a row is inserted;
        ' otherwise the existing row is updated.
        If m_strRecordID = "" Then
            strTemp = "INSERT INTO POELocates (OnlineID, RecordID, RecordStamp, LocateName,"
            strTemp = strTemp & " NumberofDays, NoUsePaidList, NoUseOnOther, NeedAddress, NeedSSN, ExtraNumber, ExtraName, DaysOnList,"
            strTemp = strTemp & " TypePOE, TypeBank, TypeSkip, NumberOnList, MinNumber, DoCollection, DoJudgment, Remarks, BalanceDue"
            ' Adds 20 slots of three columns each with a two-digit suffix: 7 gives "07", so
            ' AvailableName07, MyFieldName07 and MyOrder07; 12 gives "012", which Right cuts to
            ' "12".
            For shoCount = 1 To 20
                strNumber = "0" & Trim(shoCount)
                strNumber = Microsoft.VisualBasic.Right(strNumber, 2)
                strTemp = strTemp & ", AvailableName" & strNumber & ", MyFieldName" & strNumber & ", MyOrder" & strNumber
            Next shoCount
            strTemp = strTemp & ") VALUES ("
            ' The VALUES order must match the column list above column by column.
            strTemp = strTemp & "'" & p_strOnlineID(p_shoDataBase) & "'"
            strTemp = strTemp & ", '" & m_strNewIDNumber & "'"
            ' The UTC time is turned into text by plain string concatenation, so the format of the
            ' stamp follows the current culture's default date format.
            strTemp = strTemp & ", '" & Now.ToUniversalTime & "'"
            strTemp = strTemp & ", '" & strLocateName & "'"
            strTemp = strTemp & ", '" & Replace(Trim(txtNumberofdays.Text), "'", "''") & "'"
            ' A Boolean joined to a string becomes the text True or False, which is written into
            ' the SQL without quotes.
            strTemp = strTemp & ", " & chkNoUsePaidList.Checked
            strTemp = strTemp & ", " & chkNoUseOnOther.Checked
            strTemp = strTemp & ", " & chkNeedAddress.Checked
            strTemp = strTemp & ", " & chkNeedSSN.Checked
            strTemp = strTemp & ", '" & Replace(Trim(txtExtraNumber.Text), "'", "''") & "'"
            strTemp = strTemp & ", '" & strExtraName & "'"
            strTemp = strTemp & ", '" & Replace(Trim(txtDaysOnList.Text), "'", "''") & "'"
            strTemp = strTemp & ", " & rdoTypePOE.Checked
            strTemp = strTemp & ", " & rdoTypeBank.Checked
            strTemp = strTemp & ", " & rdoTypeSkip.Checked
            strTemp = strTemp & ", '" & Replace(Trim(txtNumberOnList.Text), "'", "''") & "'"
            strTemp = strTemp & ", '" & Replace(Trim(txtMinNumber.Text), "'", "''") & "'"
            strTemp = strTemp & ", " & chkDoCollection.Checked
            strTemp = strTemp & ", " & chkDoJudgment.Checked
            strTemp = strTemp & ", '" & strRemarks & "'"
            strTemp = strTemp & ", '" & Replace(Trim(txtBalanceDue.Text), "'", "''") & "'"
            ' The slot arrays are read from index 1 to 20 in the same order as the columns, so
            ' each array must have at least 21 elements.
            For shoCount = 1 To 20
                strTemp = strTemp & ", '" & Replace(m_strAvailableName(shoCount), "'", "''") & "'"
                strTemp = strTemp & ", '" & Replace(m_strMyFieldName(shoCount), "'", "''") & "'"
                strTemp = strTemp & ", '" & Replace(m_strMyOrder(shoCount), "'", "''") & "'"
            Next shoCount
            strTemp = strTemp & ");"
            ' Records the source line number of the current frame so that WriteData's error
            ' message can show it; GetFileLineNumber returns 0 when no debugging symbols are
            ' available.
            m_strErrorLine = Trim(Str(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strTemp
            Call WriteData()
            If m_blnWriteFailed Then Cursor.Current = Cursors.Default : Exit Sub
            ' After the insert succeeds the new ID becomes the record ID, so the next save takes
            ' the UPDATE branch and the DranoRenRI rows below use this ID.
            m_strRecordID = m_strNewIDNumber
        Else
            ' Updates every column but OnlineID and RecordID, and refreshes RecordStamp with the
            ' current UTC time.
            strTemp = "UPDATE POELocates SET RecordStamp = '" & Now.ToUniversalTime & "'"
            strTemp = strTemp & ", LocateName = '" & strLocateName & "'"
            strTemp = strTemp & ", NumberofDays = '" & Replace(txtNumberofdays.Text, "'", "''") & "'"
            strTemp = strTemp & ", NoUsePaidList = " & chkNoUsePaidList.Checked
            strTemp = strTemp & ", NoUseOnOther = " & chkNoUseOnOther.Checked
            strTemp = strTemp & ", NeedAddress = " & chkNeedAddress.Checked
            strTemp = strTemp & ", NeedSSN = " & chkNeedSSN.Checked
            strTemp = strTemp & ", ExtraNumber = '" & Replace(txtExtraNumber.Text, "'", "''") & "'"
            strTemp = strTemp & ", ExtraName = '" & strExtraName & "'"
            strTemp = strTemp & ", DaysOnList = '" & Replace(txtDaysOnList.Text, "'", "''") & "'"
            strTemp = strTemp & ", TypePOE = " & rdoTypePOE.Checked
            strTemp = strTemp & ", TypeBank = " & rdoTypeBank.Checked
            strTemp = strTemp & ", TypeSkip = " & rdoTypeSkip.Checked
            strTemp = strTemp & ", NumberOnList = '" & Replace(txtNumberOnList.Text, "'", "''") & "'"
            strTemp = strTemp & ", MinNumber = '" & Replace(txtMinNumber.Text, "'", "''") & "'"
            strTemp = strTemp & ", DoCollection = " & chkDoCollection.Checked
            strTemp = strTemp & ", DoJudgment = " & chkDoJudgment.Checked
            strTemp = strTemp & ", Remarks = '" & strRemarks & "'"
            strTemp = strTemp & ", BalanceDue = '" & Replace(txtBalanceDue.Text, "'", "''") & "'"
            ' Uses the same two-digit suffixes as the INSERT column list, here as column = value
            ' pairs.
            For shoCount = 1 To 20
                strNumber = "0" & Trim(shoCount)
                strNumber = Microsoft.VisualBasic.Right(strNumber, 2)
                strTemp = strTemp & ", AvailableName" & strNumber & " = '" & Replace(m_strAvailableName(shoCount), "'", "''") & "'"
                strTemp = strTemp & ", MyFieldName" & strNumber & " = '" & Replace(m_strMyFieldName(shoCount), "'", "''") & "'"
                strTemp = strTemp & ", MyOrder" & strNumber & " = '" & Replace(m_strMyOrder(shoCount), "'", "''") & "'"
            Next shoCount
            ' The row is matched on both RecordID and the current database's OnlineID.
            strTemp = strTemp & " WHERE RecordID = '" & Replace(m_strRecordID, "'", "''") & "'"
            strTemp = strTemp & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = Trim(Str(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strTemp
            Call WriteData()
            If m_blnWriteFailed Then Cursor.Current = Cursors.Default : Exit Sub
        End If
        ' After either branch, the DranoRenRI rows for this record are rebuilt: first the untagged
        ' rows are deleted, then one row is inserted for each online user.
        strWhichTable = "POELocates"
        strTemp = "DELETE FROM DranoRenRI"
        strTemp = strTemp & " WHERE RecordID = '" & Replace(m_strRecordID, "'", "''") & "'"
        strTemp = strTemp & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strTemp = strTemp & " AND WhichTable = '" & strWhichTable & "'"
        ' Empty text and NULL are different in SQL, so both are tested; rows with a non-empty
        ' Tagged are kept, and the loop below still adds a row for every user.
        strTemp = strTemp & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = Trim(Str(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strSQL = strTemp
        Call WriteData()
        If m_blnWriteFailed Then Cursor.Current = Cursors.Default : Exit Sub

        ' Runs once per online user counted for p_shoDataBase, so a count of 0 inserts nothing;
        ' each row is its own WriteData call, and a failure part way leaves the rows already
        ' inserted in place.
        For shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)
            strTemp = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strTemp = strTemp & ") VALUES ("
            strTemp = strTemp & "'" & Replace(m_strRecordID, "'", "''") & "'"
            strTemp = strTemp & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strTemp = strTemp & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoCount), "'", "''") & "'"
            strTemp = strTemp & ", '" & strWhichTable & "'"
            strTemp = strTemp & ");"
            m_strErrorLine = Trim(Str(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strTemp
            Call WriteData()
            If m_blnWriteFailed Then Cursor.Current = Cursors.Default : Exit Sub
        Next shoCount
        ' Refreshes the locate list unless m_shoNoRePop is nonzero.
        If m_shoNoRePop = 0 Then Call PopulatePOELocateList()
        Cursor.Current = Cursors.Default
        ' Reached only when every write succeeded, so any early exit above leaves the changed flag
        ' as it was.
        m_shoLocateChanged = 0

    End Sub

End Class
