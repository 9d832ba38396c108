' Handles actions on the preferences form: choosing three document folders, opening a help link,
' checking for an internet connection, and loading or deleting motion types. Each folder handler
' stores the chosen path in an array indexed by p_shoDataBase. It then looks up the DocPaths row
' for the current OnlineID through ReadMain and UPDATEs or INSERTs through WriteMain. Callers pass
' work to ReadMain and WriteMain through shared fields: m_strSQL holds the statement,
' m_strErrorLine the caller's line number for error messages, and m_strWhichRead picks which table
' a read fills. Both try up to three times and reopen the connection when it is closed or broken.
Imports System.Data.OleDb

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the attached-documents folder and keeps it in p_strAttDocsPath for the
    ''' current database. It then saves the folder to DocPaths keyed by OnlineID, using a lookup to
    ''' choose between UPDATE and INSERT.
    ''' </summary>
    Private Sub cmdAttDocsPath_Click(sender As Object, e As EventArgs) Handles cmdAttDocsPath.Click

        Dim objFolderBrowseDialog As FolderBrowserDialog
        Dim strFolderPath As String
        Dim strSQL As String

        '
        ' Get the folder the user selects from a dialog
        '
        objFolderBrowseDialog = New FolderBrowserDialog
        objFolderBrowseDialog.ShowDialog()
        strFolderPath = objFolderBrowseDialog.SelectedPath
        ' A new dialog starts with an empty SelectedPath, so cancelling leaves it empty and the
        ' handler ends here without changing anything.
        If strFolderPath = "" Then Exit Sub
        ' The in-memory path changes before the database write, so if the lookup below fails the
        ' array keeps the new folder while the label still shows the old one.
        p_strAttDocsPath(p_shoDataBase) = strFolderPath

        '
        ' Save to DocPaths database PREFERENCES
        '
        strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' Replace doubles single quotes so each value stays inside one SQL literal; an OnlineID of
        ' ab'c becomes 'ab''c'. ReadMain gets the statement through m_strSQL, not as an argument.
        m_strSQL = strSQL
        ' Records this source line for ReadMain's error message. StackFrame(True) requests file
        ' information, and GetFileLineNumber returns 0 when no debug symbols are available.
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        ' "U" makes ReadMain clear and fill m_recSelectU. ReadMain resets m_strWhichRead to empty
        ' afterwards, so it must be set again before every read.
        m_strWhichRead = "U"
        ReadMain()
        ' ReadMain sets this only after its third failed attempt and has already shown the error,
        ' so the handler just stops without writing.
        If m_blnReadFailed Then Exit Sub
        ' An existing row for this OnlineID is updated. When none exists, a new row is inserted
        ' holding only this path and the OnlineID.
        If m_recSelectU.Rows.Count > 0 Then
            strSQL = "UPDATE DocPaths SET AttDocsPath = '" & Replace(p_strAttDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        Else
            strSQL = "INSERT INTO DocPaths (AttDocsPath, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(p_strAttDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ");"
        End If
        ' The line number is captured again so a failed write reports this point rather than the
        ' lookup.
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strSQL = strSQL
        ' WriteMain sets no failure flag, so the label below is updated even if every write
        ' attempt failed.
        WriteMain()
        lblAttDocsPath.Text = p_strAttDocsPath(p_shoDataBase)

    End Sub

    ''' <summary>
    ''' Same steps as cmdAttDocsPath_Click, for the MergeDocsPath column, p_strMergeDocsPath and
    ''' lblMergeDocsPath.
    ''' </summary>
    Private Sub cmdMergeDocsPath_Click(sender As Object, e As EventArgs) Handles cmdMergeDocsPath.Click

        Dim objFolderBrowseDialog As FolderBrowserDialog
        Dim strFolderPath As String
        Dim strSQL As String

        '
        ' Get the folder the user selects from a dialog
        '
        objFolderBrowseDialog = New FolderBrowserDialog
        objFolderBrowseDialog.ShowDialog()
        strFolderPath = objFolderBrowseDialog.SelectedPath
        If strFolderPath = "" Then Exit Sub
        p_strMergeDocsPath(p_shoDataBase) = strFolderPath

        '
        ' Save to DocPaths database PREFERENCES
        '
        strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "U"
        ReadMain()
        If m_blnReadFailed Then Exit Sub
        If m_recSelectU.Rows.Count > 0 Then
            strSQL = "UPDATE DocPaths SET MergeDocsPath = '" & Replace(p_strMergeDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        Else
            strSQL = "INSERT INTO DocPaths (MergeDocsPath, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(p_strMergeDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ");"
        End If
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strSQL = strSQL
        WriteMain()
        lblMergeDocsPath.Text = p_strMergeDocsPath(p_shoDataBase)

    End Sub

    ''' <summary>
    ''' Same steps as cmdAttDocsPath_Click, for the NonSchDocsPath column, p_strNonSchDocsPath and
    ''' lblNonSchDocsPath.
    ''' </summary>
    Private Sub cmdNonSchDocsPath_Click(sender As Object, e As EventArgs) Handles cmdNonSchDocsPath.Click

        Dim objFolderBrowseDialog As FolderBrowserDialog
        Dim strFolderPath As String
        Dim strSQL As String

        '
        ' Get the folder the user selects from a dialog
        '
        objFolderBrowseDialog = New FolderBrowserDialog
        objFolderBrowseDialog.ShowDialog()
        strFolderPath = objFolderBrowseDialog.SelectedPath
        If strFolderPath = "" Then Exit Sub
        p_strNonSchDocsPath(p_shoDataBase) = strFolderPath

        '
        ' Save to DocPaths database PREFERENCES
        '
        strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "U"
        ReadMain()
        If m_blnReadFailed Then Exit Sub
        If m_recSelectU.Rows.Count > 0 Then
            strSQL = "UPDATE DocPaths SET NonSchDocsPath = '" & Replace(p_strNonSchDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        Else
            strSQL = "INSERT INTO DocPaths (NonSchDocsPath, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(p_strNonSchDocsPath(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & ");"
        End If
        m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
        m_strSQL = strSQL
        WriteMain()
        lblNonSchDocsPath.Text = p_strNonSchDocsPath(p_shoDataBase)

    End Sub

    ''' <summary>
    ''' Marks the link visited and opens the help page with the system's default handler; if it
    ''' cannot be started, a message is shown instead of an error being raised.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            LinkLabel2.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.vendor.example/attacheddocs.html")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Cleared at the start of each ReadMain and set only after all three attempts fail; callers
    ''' test it right after ReadMain to skip work that needs the rows.
    ''' </summary>
    Private m_blnReadFailed As Boolean

    ''' <summary>
    ''' Runs m_strSQL through a new OleDbDataAdapter into the table chosen by m_strWhichRead: "1",
    ''' "C" and "U" pick m_recSelect1, m_recSelectC and m_recSelectU, and any other value picks
    ''' m_recSelect. The target is cleared first so rows from an earlier read never mix in. On
    ''' failure it waits, reopens the connection if needed and tries again, three tries in all.
    ''' </summary>
    Private Sub ReadMain()

        m_blnReadFailed = False

        ' UCase makes the selector case-insensitive, so "u" also picks m_recSelectU.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("C") : m_recSelectC.Clear()
            Case UCase("U") : m_recSelectU.Clear()
            Case Else : m_recSelect.Clear()
        End Select

        ' GetConnection is called only when the state is Closed or Broken; any other state is used
        ' as it is.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

        Try

            Select Case UCase(m_strWhichRead)
                Case UCase("1") : m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("C") : m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("U") : m_daDataAdapter.Fill(m_recSelectU)
                Case Else : m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception

            ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer; a p_shoTimer of
            ' 500 waits one second before the second try.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            Try

                Select Case UCase(m_strWhichRead)
                    ' Clearing again drops any rows a partly completed Fill added before it
                    ' failed.
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("C") : m_recSelectC.Clear() : m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                    Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch ex1 As Exception

                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try

                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("C") : m_recSelectC.Clear() : m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                        Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch ex2 As Exception
                    ' Third failure: the flag tells the caller to stop, and the message shows the
                    ' line number and SQL the caller stored.
                    m_blnReadFailed = True
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                End Try

            End Try

        End Try

        ' Reset on success and failure alike, so a later read that does not set m_strWhichRead
        ' fills m_recSelect.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Executes m_strSQL with m_command.ExecuteNonQuery, using the same three-try, sleep and
    ''' reconnect pattern as ReadMain. m_lngReturn receives the affected row count from a successful
    ''' try and otherwise keeps its earlier value. After the final failure it only shows a message.
    ''' </summary>
    Private Sub WriteMain()

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = m_strSQL

        Try

            m_lngReturn = m_command.ExecuteNonQuery()

        Catch ex As Exception

            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            Try

                m_lngReturn = m_command.ExecuteNonQuery()

            Catch ex1 As Exception

                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try

                    m_lngReturn = m_command.ExecuteNonQuery()

                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                End Try

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Pings up to three hosts in turn and treats the machine as online if any one answers, storing
    ''' 1 or 0 in p_shoHasInternet4. If none answers, it shows a warning and closes this form.
    ''' </summary>
    Private Sub CheckInternet4()
        '
        ' Check that we have an internet connection
        '  by pinging 3 web sites
        '
        Dim sitesToPing() As String, i As Short
        Dim arrIPNum() As Short
        ' A bound of 3 gives indices 0 to 3; only 1 to 3 are used, and ReDim fills every slot with
        ' 0, so hosts never pinged count as failures.
        ReDim sitesToPing(3)
        ReDim arrIPNum(3)
        sitesToPing(1) = "www.google.com"
        sitesToPing(2) = "www.yahoo.com"
        sitesToPing(3) = "www.vendor.example"
        '
        For i = 1 To 3
            Try
                ' Ping returns False when there is no reply and throws for errors such as an
                ' unresolvable name; the Catch makes both count as a failed host.
                If My.Computer.Network.Ping(sitesToPing(i)) Then
                    ' Successful connection
                    arrIPNum(i) = 1
                    ' Setting the counter to the upper bound ends the loop at the first success,
                    ' because Next raises it to 4; the remaining hosts are not pinged.
                    i = 3
                Else
                    ' Bad connection
                    arrIPNum(i) = 0
                End If
            Catch ex As Exception
                arrIPNum(i) = 0
            End Try
        Next i
        ' Example: the first host fails and the second answers, so the slots hold 0, 1, 0, the sum
        ' is 1, and p_shoHasInternet4 becomes 1.
        arrIPNum(1) = arrIPNum(1) + arrIPNum(2) + arrIPNum(3)
        If arrIPNum(1) > 0 Then p_shoHasInternet4 = 1 Else p_shoHasInternet4 = 0
        If p_shoHasInternet4 = 0 Then
            ' We don't have an internet connection
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", MsgBoxStyle.Critical, Nothing)
            ' Me.Close closes this form; nothing here ends the application itself.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Enables Delete once an item is selected; this handler never disables it.
    ''' </summary>
    Private Sub lstMotionTypes_Click(sender As Object, e As EventArgs) Handles lstMotionTypes.Click
        If lstMotionTypes.SelectedIndex > -1 Then
            cmdDeleteMotionTypes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked motion type into the edit fields. It first offers to save pending
    ''' edits, takes the entry's RecordID from the text after its last "#", and resets the fields
    ''' and buttons.
    ''' </summary>
    Private Sub lstMotionTypes_DoubleClick(sender As Object, e As EventArgs) Handles lstMotionTypes.DoubleClick

        Dim strMotionType As String
        Dim strText As String
        Dim strHeader As String
        Dim intButtonSelect As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        ' Delete is turned off first and stays off if the handler exits early below.
        cmdDeleteMotionTypes.Enabled = False

        If lstMotionTypes.SelectedIndex > -1 Then

            ' The text is read before SelectedIndex is cleared below, since a ListBox with no
            ' selection no longer returns the item's text.
            strMotionType = lstMotionTypes.Text

            ' Trim(...) > "" is true only for a non-blank name. The changed flag is cleared before
            ' asking, so answering No discards the edits instead of asking again.
            If m_shoMotionTypesChanged = 1 And Trim(txtMotionName.Text) > "" Then
                m_shoMotionTypesChanged = 0
                strText = "Do you want to save changes to " & Trim(txtMotionName.Text) & "?"
                intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
                strHeader = "Save Changes First?"
                intButtonSelect = MsgBox(strText, intStyle, strHeader)
                If intButtonSelect = vbYes Then
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    SaveMotionTypes()
                    ' The list is rebuilt after saving; strMotionType still holds the text read
                    ' before the rebuild.
                    PopulateMotionTypesList()
                End If
            End If

            lstMotionTypes.SelectedIndex = -1

            ' Double-clicking the entry already loaded stops here, leaving the fields as they are.
            If m_strOldMotionType = strMotionType Then Exit Sub

            Call DisableMotionTypesFields()

            m_strMotionRecordID = strMotionType
            ' Same last-"#" split as in cmdDeleteMotionTypes_Click. Example: "Brief #A#17" has its
            ' first "#" at position 7, so Right keeps 11 - 7 = 4 characters, "A#17". The next pass
            ' gives "17".
            Do
                m_strMotionRecordID = Strings.Right(m_strMotionRecordID, Len(m_strMotionRecordID) - InStr(m_strMotionRecordID, "#"))
            Loop Until InStr(m_strMotionRecordID, "#") = 0

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            m_strOldMotionType = strMotionType
            ' Fields are cleared before populating so any field the new record leaves empty does
            ' not keep the previous record's value.
            Call ClearMotionTypesFields()
            Call PopulateMotionTypesFields()
            Call EnableMotionTypesFields()
            lstMotionTypes.Enabled = True
            ' Save starts disabled and the changed flag is cleared after loading, so the load
            ' itself does not count as an edit.
            cmdSaveMotionTypes.Enabled = False
            cmdDeleteMotionTypes.Enabled = False
            m_shoMotionTypesChanged = 0

        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Deletes the selected motion type after confirmation. It removes the MotionTypes row and any
    ''' untagged DranoRenRI and DranoRenDeleteRI rows for that RecordID and table. It then inserts
    ''' one DranoRenDeleteRI row for each online user of the current database.
    ''' </summary>
    Private Sub cmdDeleteMotionTypes_Click(sender As Object, e As EventArgs) Handles cmdDeleteMotionTypes.Click

        Dim strText As String
        Dim strHeader As String
        Dim intStyle As MsgBoxStyle
        Dim strSQL As String
        Dim shoCtr6 As Short, strDeleteItem As String
        Dim intButtonSelect As MsgBoxResult
        Dim strMotionRecordID As String, strMotionType As String

        If lstMotionTypes.SelectedIndex > -1 Then

            strDeleteItem = lstMotionTypes.Text
            strMotionRecordID = strDeleteItem
            ' Everything after the last "#" is taken as the RecordID; with no "#" the whole entry
            ' is kept.
            Do
                strMotionRecordID = Strings.Right(strMotionRecordID, Len(strMotionRecordID) - InStr(strMotionRecordID, "#"))
            Loop Until InStr(strMotionRecordID, "#") = 0
            strMotionType = lstMotionTypes.Text
            ' The name is what remains after cutting off the RecordID and ten more characters
            ' before it, then trimming; a 30-character entry with a 4-character RecordID keeps its
            ' first 16 characters.
            strMotionType = Trim(Strings.Left(strMotionType, Len(strMotionType) - Len(strMotionRecordID) - 10))

            strText = "Do you want to delete " & strMotionType & "?"
            ' DefaultButton2 makes No the default, so pressing Enter does not delete.
            intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            strHeader = "DELETE Motion Type?"
            intButtonSelect = MsgBox(strText, intStyle, strHeader)

            If intButtonSelect = vbNo Then Exit Sub

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' If the deleted record is the one open in the edit fields, they are cleared and
            ' pending edits dropped, so it cannot be saved back afterwards.
            If strMotionRecordID = m_strMotionRecordID Then
                ClearMotionTypesFields()
                m_shoMotionTypesChanged = 0
            End If

            ' Items.Remove takes the first item equal to this text, which is the selected one
            ' unless two entries have identical text.
            lstMotionTypes.Items.Remove(lstMotionTypes.Text)

            strSQL = "DELETE FROM MotionTypes WHERE RecordID = '" & Replace(strMotionRecordID, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strSQL
            ' Each statement goes to WriteData through m_strSQL, with m_strErrorLine captured just
            ' before it.
            WriteData()

            Dim strWhichTable As String
            strWhichTable = "MotionTypes"
            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL & " WHERE RecordID = '" & Replace(strMotionRecordID, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            ' strWhichTable is a fixed literal containing no quotes, so it is added without the
            ' quote doubling used for the other values.
            strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
            ' Only rows whose Tagged is empty or NULL are removed; tagged rows for this record
            ' stay in place.
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strSQL
            WriteData()

            strSQL = "DELETE FROM DranoRenDeleteRI"
            strSQL = strSQL & " WHERE RecordID = '" & Replace(strMotionRecordID, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
            m_strSQL = strSQL
            ' Removing untagged delete rows for this record first means the inserts below do not
            ' add to untagged rows left by an earlier delete of the same RecordID.
            WriteData()

            ' One row per user slot, from 1 to p_shoOnlineUsers for this database, each naming
            ' that user in WhoFor; with a count of 0 no rows are inserted.
            For shoCtr6 = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenDeleteRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(strMotionRecordID, "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoCtr6), "'", "''") & "'"
                strSQL = strSQL & ", '" & strWhichTable & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = Trim(Str(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()))
                m_strSQL = strSQL
                WriteData()
            Next shoCtr6

            ' Delete is turned off because the removed entry was the selection.
            cmdDeleteMotionTypes.Enabled = False

        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Empties every motion-type text box, disables Save and blanks m_strOldMotionType, so the
    ''' early-exit check in lstMotionTypes_DoubleClick no longer matches the entry that was open.
    ''' </summary>
    Private Sub ClearMotionTypesFields()

        txtMotionDateName1.Text = ""
        txtMotionDateName2.Text = ""
        txtMotionDateName3.Text = ""
        txtMotionDateName4.Text = ""
        txtMotionDateName5.Text = ""
        txtMotionName.Text = ""
        txtMotionShortName.Text = ""
        cmdSaveMotionTypes.Enabled = False
        m_strOldMotionType = ""
        txtMotionTypesRI.Text = ""

    End Sub

    ''' <summary>
    ''' Disables the edit fields and the Save, New and Delete buttons so nothing can be edited or
    ''' saved until a record is loaded.
    ''' </summary>
    Private Sub DisableMotionTypesFields()

        txtMotionDateName1.Enabled = False
        txtMotionDateName2.Enabled = False
        txtMotionDateName3.Enabled = False
        txtMotionDateName4.Enabled = False
        txtMotionDateName5.Enabled = False
        txtMotionName.Enabled = False
        txtMotionShortName.Enabled = False
        cmdSaveMotionTypes.Enabled = False
        cmdNewMotionTypes.Enabled = False
        cmdDeleteMotionTypes.Enabled = False

    End Sub

    ''' <summary>
    ''' Mirror of DisableMotionTypesFields. Callers that want Save or Delete off must turn them off
    ''' again afterwards, as lstMotionTypes_DoubleClick does.
    ''' </summary>
    Private Sub EnableMotionTypesFields()

        txtMotionDateName1.Enabled = True
        txtMotionDateName2.Enabled = True
        txtMotionDateName3.Enabled = True
        txtMotionDateName4.Enabled = True
        txtMotionDateName5.Enabled = True
        txtMotionName.Enabled = True
        txtMotionShortName.Enabled = True
        cmdSaveMotionTypes.Enabled = True
        cmdNewMotionTypes.Enabled = True
        cmdDeleteMotionTypes.Enabled = True

    End Sub

    ''' <summary>
    ''' Saves the current motion type, then clears and locks the edit fields, leaving only New
    ''' enabled.
    ''' </summary>
    Private Sub cmdSaveMotionTypes_Click(sender As Object, e As EventArgs) Handles cmdSaveMotionTypes.Click

        Call SaveMotionTypes()
        cmdSaveMotionTypes.Enabled = False
        ClearMotionTypesFields()
        DisableMotionTypesFields()
        cmdNewMotionTypes.Enabled = True

    End Sub

End Class
