' Runs the finalize step and waterfall editing for the current locate record on the paid-searches
' form. Finalizing reads every IdNumber in FinalLocate and writes a new SearchDates row for each
' one. Each row's RecordID is a fresh base from NewIDNumber plus a two-letter suffix from
' GetCounter. For each IdNumber it then keeps only the three newest live dates and flags the rest
' as deleted. Choosing an entry in the locate pull-down adds a Waterfall row, and Remove Waterfall
' flags one and reloads the lists. Each write is followed by one DranoRenRI row per online user of
' the current database, and each SQL string passes through m_strSQL and m_strErrorLine to
' ReadData, ReadDataW or WriteData.
Imports System.Data.OleDb
Imports System.Math

Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True from the start of CmdFinalizeLocate_Click until its last line, so clicks handled inside
    ''' its row loop can see that a finalize is in progress.
    ''' </summary>
    Private m_booFinalizing As Boolean

    'This sub increments the id number
    Private Sub GetCounter()

        ' Zero marks a counter that has not started yet; 65 is the code of "A".
        If m_shoCounter(1) = 0 Then
            m_shoCounter(1) = 65
        End If
        If m_shoCounter(2) = 0 Then
            m_shoCounter(2) = 65
        End If

        m_shoCounter(1) += 1
        ' 91 is one past "Z". The jump to 97 ("a") skips the punctuation codes between the
        ' upper-case and lower-case ranges.
        If m_shoCounter(1) = 91 Then
            m_shoCounter(1) = 97
        End If
        ' Past "z" (122), the first character wraps to "A" and carries one into the second
        ' character, like an odometer.
        If m_shoCounter(1) > 122 Then
            m_shoCounter(1) = 65
            m_shoCounter(2) += 1
            If m_shoCounter(2) = 91 Then
                m_shoCounter(2) = 97
            End If
            ' Both characters are used up. Both reset to "A", so this call yields "AA", and
            ' NewIDNumber gives a new base to go in front of it.
            If m_shoCounter(2) > 122 Then
                m_shoCounter(1) = 65
                m_shoCounter(2) = 65
                NewIDNumber()
            End If
        End If
        m_strCounter = Trim$(Chr(m_shoCounter(1))) & Trim$(Chr(m_shoCounter(2)))

    End Sub
    ''' <summary>
    ''' Processes every FinalLocate row while a progress panel shows the count. The finalize and
    ''' populate buttons are disabled afterwards, including when FinalLocate is empty.
    ''' </summary>
    Private Sub CmdFinalizeLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinalizeLocate.Click

        Dim l_strIDNumber As String
        Dim l_strSQL As String
        Dim l_lonCounter As Long
        Dim l_strRecordID As String
        Dim l_shoCounter As Short
        Dim l_shoRowCounter As Short
        Dim l_strWhichTable As String
        Dim l_strSQLDates As String
        Dim l_strRecordStamp As DateTime

        ' Blocks re-entry, because Application.DoEvents in the loop can dispatch another click of
        ' this same button.
        If m_booFinalizing Then Exit Sub
        m_booFinalizing = True
        Cursor.Current = Cursors.WaitCursor
        Panel3.BringToFront()
        Panel3.Visible = True

        l_strSQL = "SELECT IdNumber FROM FinalLocate;"
        m_strSQL = l_strSQL
        ' Stores the source line of this statement. The StackFrame is built with file info, and
        ' GetFileLineNumber returns 0 when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ' The rows land in m_recSelect2. The per-IdNumber query inside the loop uses slot "4" and
        ' reads m_recSelect4, so the rows this loop walks stay in place.
        ReadDataW()
        If m_recSelect2.Rows.Count > 0 Then
            ProgressBar1.Maximum = m_recSelect2.Rows.Count
            ' A new base and counters reset to zero mean the first row's RecordID is that base
            ' followed by "BA", the second by "CA", and so on.
            NewIDNumber()
            m_strCounter = ""
            m_shoCounter(1) = 0
            m_shoCounter(2) = 0

            For l_lonCounter = 0 To m_recSelect2.Rows.Count - 1
                l_strIDNumber = Trim$(m_recSelect2.Rows(l_lonCounter).Item("IdNumber").ToString)
                ProgressBar1.Value = l_lonCounter + 1
                lblPanelLabel.Text = "Processing Data. Record: " & l_lonCounter + 1 & " of " & m_recSelect2.Rows.Count()
                ' Lets the progress panel repaint. Other form events can also run between rows,
                ' because the buttons are disabled only after the loop; Finalize and Remove
                ' Waterfall return at once while m_booFinalizing is set.
                Application.DoEvents()
                GetCounter()
                l_strRecordID = m_strNewIDNumber & m_strCounter
                l_strRecordStamp = Now.ToUniversalTime
                'the locate
                l_strSQLDates = "INSERT INTO SearchDates (OnlineID, RecordStamp, IDNumber, LocateRI, LocateDate, LocateExpireDate, NextSearchDate, RecordID"
                ' Links this IdNumber to the current locate (m_strRecordID), dated today, with the
                ' form's expire and next-search dates. Dates and the UTC stamp become text through
                ' Visual Basic's default conversion, so their format follows the current culture.
                l_strSQLDates = l_strSQLDates & ") VALUES ('" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQLDates = l_strSQLDates & ", '" & l_strRecordStamp & "'"
                l_strSQLDates = l_strSQLDates & ", '" & Replace(l_strIDNumber, "'", "''") & "'"
                l_strSQLDates = l_strSQLDates & ", '" & m_strRecordID & "'"
                l_strSQLDates = l_strSQLDates & ", '" & Today & "'"
                l_strSQLDates = l_strSQLDates & ", '" & m_dteLocateExpireDate & "'"
                l_strSQLDates = l_strSQLDates & ", '" & m_dteNextSearchDate & "'"
                l_strSQLDates = l_strSQLDates & ", '" & l_strRecordID & "'"
                l_strSQLDates = l_strSQLDates & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_strSQLDates
                WriteData()
                l_strWhichTable = "SearchDates"

                ' Writes one sync row per online user of the current database; with zero users the
                ' body does not run.
                For l_shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    'see that only the right individual's sync records are added.
                    l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter) & "'"
                    l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCounter
                'get all the non- deleted records for the same id number
                l_strSQLDates = "SELECT RecordID FROM SearchDates"
                ' Sorted newest first by LocateDate, so indices 0 to 2 are the three most recent
                ' live dates for this IdNumber and locate. The set includes the row just inserted.
                l_strSQLDates = l_strSQLDates & " WHERE LocateRI = '" & m_strRecordID & "'"
                l_strSQLDates = l_strSQLDates & " AND IdNumber = '" & Replace(l_strIDNumber, "'", "''") & "'"
                l_strSQLDates = l_strSQLDates & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                l_strSQLDates = l_strSQLDates & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQLDates = l_strSQLDates & " ORDER BY LocateDate Desc;"
                m_strSQL = l_strSQLDates
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "4"
                ReadData()

                ' Trimming starts only at four or more rows. For example, with 5 rows, indices 3
                ' and 4 are flagged and 0 to 2 are kept.
                If m_recSelect4.Rows.Count > 3 Then
                    For l_shoRowCounter = 0 To m_recSelect4.Rows.Count - 1
                        ' l_strRecordID is reused here for each existing row; the outer loop
                        ' rebuilds it from the counter on its next pass.
                        l_strRecordID = Trim$(m_recSelect4.Rows(l_shoRowCounter).Item("RecordID").ToString)

                        If l_shoRowCounter > 2 Then
                            l_strWhichTable = "SearchDates"
                            'delete the ones after the 3rd
                            l_strSQLDates = "UPDATE " & l_strWhichTable & " SET NeedDelete = True"
                            l_strSQLDates = l_strSQLDates & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            l_strSQLDates = l_strSQLDates & " WHERE RecordID = '" & l_strRecordID & "'"
                            l_strSQLDates = l_strSQLDates & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = l_strSQLDates
                            WriteData()
                            'remove sync records for that table
                            l_strSQLDates = "DELETE FROM DranoRenRI"
                            l_strSQLDates = l_strSQLDates & " WHERE RecordID = '" & l_strRecordID & "'"
                            l_strSQLDates = l_strSQLDates & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            l_strSQLDates = l_strSQLDates & " AND WhichTable = '" & l_strWhichTable & "'"
                            l_strSQLDates = l_strSQLDates & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = l_strSQLDates
                            WriteData()

                            For l_shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                                'see that only the right individual's sync records are added.
                                l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                l_strSQL = l_strSQL & ") VALUES ("
                                l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                                l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter) & "'"
                                l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                                l_strSQL = l_strSQL & ");"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = l_strSQL
                                WriteData()
                            Next l_shoCounter
                        End If
                    Next l_shoRowCounter
                End If
            Next l_lonCounter
        End If
        ' Also reached when FinalLocate had no rows, so both buttons end up disabled either way.
        cmdFinalizeLocate.Enabled = False
        cmdPopulateLocate.Enabled = False
        Panel3.Visible = False
        Cursor.Current = Cursors.Default
        m_booFinalizing = False

    End Sub
    ''' <summary>
    ''' Toggles the notes panel (Panel4) together with Panel6. Opening it hides the waterfall panel
    ''' and resets that button's caption, so only one of the two is shown at a time.
    ''' </summary>
    Private Sub SeeNotes()
        If Panel4.Visible = False Then
            Panel5.Visible = False
            cmdSeeWaterfall.Text = "See Waterfall Prerequisites"
            Panel6.BringToFront()
            Panel6.Visible = True
            Panel4.BringToFront()
            Panel4.Visible = True
            cmdSeeNotes.Text = "Close Notes"
        Else
            Panel4.Visible = False
            Panel6.Visible = False
            cmdSeeNotes.Text = "See Notes"
        End If
    End Sub
    ''' <summary>
    ''' Mirror of SeeNotes for the waterfall panel (Panel5): opening it hides Panel4, and closing it
    ''' hides Panel6 as well.
    ''' </summary>
    Private Sub SeeWaterfall()

        If Panel5.Visible = False Then
            Panel4.Visible = False
            cmdSeeNotes.Text = "See Notes"
            Panel6.BringToFront()
            Panel6.Visible = True
            Panel5.BringToFront()
            Panel5.Visible = True
            cmdSeeWaterfall.Text = "Close Waterfall Prerequisites"
        Else
            Panel5.Visible = False
            Panel6.Visible = False
            cmdSeeWaterfall.Text = "See Waterfall Prerequisites"
        End If
    End Sub
    ''' <summary>
    ''' The See and Close buttons call the same toggle, so each flips whatever state the panel is
    ''' in.
    ''' </summary>
    Private Sub CmdCloseNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseNotes.Click
        SeeNotes()
    End Sub
    Private Sub CmdSeeNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeeNotes.Click
        SeeNotes()
    End Sub

    Private Sub CmdCloseWaterfall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseWaterfall.Click
        SeeWaterfall()
    End Sub
    Private Sub CmdSeeWaterfall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeeWaterfall.Click
        SeeWaterfall()
    End Sub

    ''' <summary>
    ''' Adds the chosen locate as a waterfall entry under the current locate record, unless its ID
    ''' is already listed.
    ''' </summary>
    Private Sub CboPOELocatePullDown_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPOELocatePullDown.SelectedIndexChanged
        Dim l_strText As String
        Dim l_strNamePart As String
        Dim l_shoCount As Short
        Dim l_shoFound As Short
        Dim l_strSQL As String
        Dim l_strWhichTable As String

        ' There is no current record to attach the entry to, so the choice is cleared and nothing
        ' is written.
        If m_strRecordID = "" Then
            Me.cboPOELocatePullDown.SelectedIndex = -1
            cboPOELocatePullDown.Text = ""
        Else
            If cboPOELocatePullDown.SelectedIndex > -1 Then
                Cursor.Current = Cursors.WaitCursor
                l_strText = cboPOELocatePullDown.Text
                ' Clearing the selection raises this event again with index -1. That nested call
                ' only resets the cursor, which is why the text is saved before clearing.
                cboPOELocatePullDown.SelectedIndex = -1
                cboPOELocatePullDown.Text = ""
                l_strNamePart = l_strText
                ' Keeps the text after the last "#". For example, "Loc #12 #A7" becomes "12 #A7",
                ' then "A7". With no "#", InStr returns 0 and Right returns the whole string,
                ' which ends the loop.
                Do
                    l_strNamePart = Microsoft.VisualBasic.Right(l_strNamePart, Len(l_strNamePart) - InStr(l_strNamePart, "#"))
                Loop While InStr(l_strNamePart, "#") <> 0

                ' lstWaterfallIDs runs parallel to lstWaterfallNames. The duplicate check looks
                ' only at IDs already in the list, and l_shoFound starts at 0.
                If lstWaterfallIDs.Items.Count > 0 Then
                    For l_shoCount = 0 To lstWaterfallIDs.Items.Count - 1
                        If l_strNamePart = lstWaterfallIDs.Items(l_shoCount) Then
                            l_shoFound = 1
                        End If
                    Next l_shoCount
                End If
                If l_shoFound = 0 Then
                    lstWaterfallNames.Items.Add(l_strText)
                    lstWaterfallIDs.Items.Add(l_strNamePart)
                    ' NewIDNumber supplies m_strNewIDNumber, which is used both as the new
                    ' Waterfall RecordID and in its sync rows.
                    NewIDNumber()

                    l_strSQL = "INSERT INTO Waterfall (OnlineID, RecordID, RecordStamp, POELocatesRI,"
                    l_strSQL = l_strSQL & " WaterfallPOELocatesRI, WaterfallLocateName"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & m_strNewIDNumber & "'"
                    l_strSQL = l_strSQL & ", '" & Now.ToUniversalTime & "'"
                    l_strSQL = l_strSQL & ", '" & m_strRecordID & "'"
                    l_strSQL = l_strSQL & ", '" & Replace(l_strNamePart, "'", "''") & "'"
                    l_strSQL = l_strSQL & ", '" & Replace(l_strText, "'", "''") & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_strSQL
                    WriteData()
                    l_strWhichTable = "Waterfall"
                    'remove sync records for that table
                    l_strSQL = "DELETE FROM DranoRenRI"
                    l_strSQL = l_strSQL & " WHERE RecordID = '" & m_strNewIDNumber & "'"
                    l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_strSQL
                    WriteData()

                    For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                        'see that only the right individual's sync records are added.
                        l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & m_strNewIDNumber & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                        l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                        l_strSQL = l_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = l_strSQL
                        WriteData()
                    Next l_shoCount
                End If
            End If
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Either kind of click enables removal; CmdRemoveWaterfall_Click disables the button again
    ''' when it finishes.
    ''' </summary>
    Private Sub LstWaterfallNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWaterfallNames.Click
        cmdRemoveWaterfall.Enabled = True
    End Sub
    Private Sub LstWaterfallNames_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstWaterfallNames.DoubleClick
        cmdRemoveWaterfall.Enabled = True
    End Sub

    ''' <summary>
    ''' Flags the selected waterfall entry as deleted, then rebuilds both lists through
    ''' PopulateWaterfall.
    ''' </summary>
    Private Sub CmdRemoveWaterfall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveWaterfall.Click
        Dim l_strText As String
        Dim l_strNamePart As String
        Dim l_strSQL As String
        Dim l_strWhichTable As String
        Dim l_shoCounter As Short

        If m_booFinalizing Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        If lstWaterfallNames.SelectedIndex > -1 Then
            l_strText = lstWaterfallNames.Text
            l_strNamePart = l_strText
            ' Uses the same last-"#" extraction as the pull-down to recover the ID that was stored
            ' as WaterfallPOELocatesRI.
            Do
                l_strNamePart = Microsoft.VisualBasic.Right(l_strNamePart, Len(l_strNamePart) - InStr(l_strNamePart, "#"))
            Loop While InStr(l_strNamePart, "#") <> 0

            l_strSQL = "SELECT RecordID FROM Waterfall"
            l_strSQL = l_strSQL & " WHERE WaterfallPOELocatesRI = '" & Replace(l_strNamePart, "'", "''") & "'"
            l_strSQL = l_strSQL & " AND POELocatesRI = '" & m_strRecordID & "'"
            l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = l_strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "2"
            ReadData()
            ' Only the first matching live row is flagged. From here on, l_strNamePart holds that
            ' row's RecordID, not the ID taken from the list.
            If m_recSelect2.Rows.Count > 0 Then
                l_strNamePart = Trim$(m_recSelect2.Rows(0).Item("RecordID").ToString)
                l_strWhichTable = "Waterfall"
                l_strSQL = "UPDATE " & l_strWhichTable & " SET NeedDelete = True"
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strNamePart & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_strSQL
                WriteData()
                'remove sync records for that table
                l_strSQL = "DELETE FROM DranoRenRI"
                l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strNamePart & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_strSQL
                WriteData()

                For l_shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    'see that only the right individual's sync records are added.
                    l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & l_strNamePart & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter) & "'"
                    l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCounter
            End If
        End If
        ' Runs whether or not a row matched, so the button and selection reset and the lists
        ' reload from the database.
        cmdRemoveWaterfall.Enabled = False
        lstWaterfallNames.SelectedIndex = -1
        PopulateWaterfall()
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reads sender.Text through late binding. FormatCurrency with -1 uses the regional default
    ''' number of decimals, so "12.5" becomes "$12.50" under US settings. IsNumeric accepts currency
    ''' text in the current culture, so leaving the box again with already formatted text keeps it
    ''' valid.
    ''' </summary>
    Private Sub TxtBalanceDue_Leave(sender As Object, e As EventArgs) Handles txtBalanceDue.Leave
        If IsNumeric(sender.Text) Then
            sender.text = FormatCurrency(sender.text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            MsgBox(sender.Text & " is not a valid currency")
            sender.text = "$0.00"
            sender.Focus()
        End If
    End Sub

End Class
