' Keeps six list boxes of status names in step with the Status table, where the StatusType text
' "1" to "6" picks the list for a name. PopulateStatusList clears and refills every list from the
' current OnlineID's unwiped rows; save handlers reload through it, while delete handlers remove
' the item from the list box directly. Saving strips apostrophes, inserts one row, then replaces
' the untagged DranoRenWipe rows with one row per online user; deleting asks first and refreshes
' those rows only when rows were removed. Every query goes through shared fields (m_strSQL,
' m_strErrorLine, m_strWhichRead, m_lngReturn) around ReadData and WriteData, so each must be set
' before its call.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks LinkLabel3 as visited, then hands its fixed web address to Process.Start, which opens
    ''' it with the shell's default handler. Any exception from the launch, such as no registered
    ''' handler, is caught and reported in a critical message box, so a failed launch never escapes
    ''' the click event.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Try
            LinkLabel3.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.vendor.example/pricing.html")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds all six lists from one query rather than one per list, routing each row by its
    ''' StatusType. ReadData takes its statement from m_strSQL, and the rows are then read from
    ''' m_recSelect1, the table that goes with the "1" placed in m_strWhichRead. Save handlers call
    ''' this after inserting, so a new name appears without a separate list update.
    ''' </summary>
    Private Sub PopulateStatusList()
        ' Clearing every list first is what keeps a reload from duplicating names already shown.
        lstStatus1.Items.Clear()
        lstStatus2.Items.Clear()
        lstStatus3.Items.Clear()
        lstStatus4.Items.Clear()
        lstStatus5.Items.Clear()
        lstStatus6.Items.Clear()
        ' Rows are limited to the active OnlineID, chosen by p_shoDataBase from p_strOnlineID; a
        ' NULL WipeRow counts like False, so rows are hidden only when WipeRow is True.
        m_strSQL = "SELECT Status.* FROM Status"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        ' Records the source line number of this statement in m_strErrorLine before the call,
        ' using a StackFrame built with file information; the same pattern precedes every ReadData
        ' and WriteData call here. When no debug symbols are present the number comes back as 0.
        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        Call ReadData()
        ' With no rows the lists simply stay empty.
        If m_recSelect1.Rows.Count > 0 Then
            Dim lngX As Long
            Dim strStatusName As String
            Dim strStatusType As String
            For lngX = 0 To m_recSelect1.Rows.Count - 1
                ' Both values are trimmed and StatusType is compared as text, so " 3 " lands in
                ' lstStatus3, while "03" or any value outside "1" to "6" matches no list and that
                ' name is not shown.
                strStatusName = Trim(m_recSelect1.Rows(lngX)("StatusName").ToString)
                strStatusType = Trim(m_recSelect1.Rows(lngX)("StatusType").ToString)
                ' The six tests are independent, but since a value can equal only one of them,
                ' each row goes into at most one list.
                If strStatusType = "1" Then
                    lstStatus1.Items.Add(strStatusName)
                End If
                If strStatusType = "2" Then
                    lstStatus2.Items.Add(strStatusName)
                End If

                If strStatusType = "3" Then
                    lstStatus3.Items.Add(strStatusName)
                End If
                If strStatusType = "4" Then
                    lstStatus4.Items.Add(strStatusName)
                End If
                If strStatusType = "5" Then
                    lstStatus5.Items.Add(strStatusName)
                End If
                If strStatusType = "6" Then
                    lstStatus6.Items.Add(strStatusName)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Selecting an item enables the matching Delete button; nothing in these click handlers
    ''' disables it again, which is left to the delete handler once it runs.
    ''' </summary>
    Private Sub lstStatus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStatus1.Click
        If lstStatus1.SelectedIndex > -1 Then
            cmdStatusDelete1.Enabled = True
        End If
    End Sub
    Private Sub lstStatus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStatus2.Click
        If lstStatus2.SelectedIndex > -1 Then
            cmdStatusDelete2.Enabled = True
        End If
    End Sub
    Private Sub lstStatus5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStatus5.Click
        If lstStatus5.SelectedIndex > -1 Then
            cmdStatusDelete5.Enabled = True
        End If
    End Sub
    Private Sub lstStatus6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStatus6.Click
        If lstStatus6.SelectedIndex > -1 Then
            cmdStatusDelete6.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Adds the name typed in txtStatusName1 as a StatusType "1" row, then resets the entry
    ''' controls and reloads every list. Blank input after trimming does nothing, and the list and
    ''' buttons stay locked while the database work runs, so one click sequence cannot save the same
    ''' name twice.
    ''' </summary>
    Private Sub cmdStatusSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusSave1.Click
        Dim intLoop As Integer
        Dim lngLen As Long
        Dim strNewText As String
        Dim strTestChar As String
        ' Writing the trimmed text back raises TextChanged, which enables cmdStatusSave1 again;
        ' the disable inside the If has to come after this assignment for the button to stay off.
        txtStatusName1.Text = Trim(txtStatusName1.Text)
        ' Comparing with "" is true for any non-empty text, so only an all-blank entry is ignored.
        If Trim(txtStatusName1.Text) > "" Then
            lstStatus1.Enabled = False
            cmdStatusNew1.Enabled = False
            cmdStatusSave1.Enabled = False
            ' DoEvents lets the disabled controls repaint before the database calls hold the UI
            ' thread.
            Application.DoEvents()

            Dim strTempData As String = txtStatusName1.Text
            ' Apostrophes are removed rather than doubled, so "Joe's" is saved as "Joes". With
            ' none left, the quoted literal in the INSERT stays well formed, and the delete
            ' handlers' doubling then has nothing to change.
            If InStr(strTempData, "'") > 0 Then
                strNewText = ""
                lngLen = Len(strTempData)
                For intLoop = 1 To lngLen
                    strTestChar = Mid(strTempData, intLoop, 1)
                    If strTestChar <> "'" Then
                        strNewText &= strTestChar
                    End If
                Next intLoop
                ' This assignment fires TextChanged again and re-enables Save; the disable after
                ' the box is cleared at the end covers it.
                txtStatusName1.Text = strNewText
            End If


            ' StatusType is stored as the text '1'; RecordStamp is the current UTC time converted
            ' to text in the current culture's format.
            Dim strSQL As String = "INSERT INTO Status ("
            strSQL = strSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & txtStatusName1.Text & "', '1'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()

            ' Untagged DranoRenWipe rows for this OnlineID are deleted before new ones are added,
            ' so repeated saves leave one untagged row per user instead of piling up; rows with a
            ' Tagged value are kept.
            strSQL = "DELETE FROM DranoRenWipe"
            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()
            Dim intCount As Short
            ' One row per user at indexes 1 through p_shoOnlineUsers(p_shoDataBase) of
            ' p_strOnlineUsers; with a count of 0 the loop does not run and no untagged rows
            ' remain after the delete.
            For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteData()
            Next intCount

            ' Clearing the box fires TextChanged and enables Save, so the disable that follows
            ' must stay after it.
            txtStatusName1.Text = ""
            txtStatusName1.Enabled = False
            cmdStatusSave1.Enabled = False
            ' The reload brings the new name into lstStatus1 in the order the query returns rows;
            ' New and the list are re-enabled only after it finishes.
            Call PopulateStatusList()
            cmdStatusNew1.Enabled = True
            lstStatus1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as the list 1 save, for txtStatusName2 and StatusType "2"; the disables come
    ''' in a different order, which changes nothing since all of them happen before DoEvents.
    ''' </summary>
    Private Sub cmdStatusSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusSave2.Click
        Dim intLoop As Integer
        Dim lngLen As Long
        Dim strNewText As String
        Dim strTestChar As String
        ' Trimming in place fires TextChanged and re-enables Save, so the disable inside the If
        ' must stay after it.
        txtStatusName2.Text = Trim(txtStatusName2.Text)
        If Trim(txtStatusName2.Text) > "" Then
            lstStatus2.Enabled = False
            cmdStatusSave2.Enabled = False
            cmdStatusNew2.Enabled = False
            Application.DoEvents()

            Dim strTempData As String = txtStatusName2.Text
            If InStr(strTempData, "'") > 0 Then
                strNewText = ""
                lngLen = Len(strTempData)
                For intLoop = 1 To lngLen
                    strTestChar = Mid(strTempData, intLoop, 1)
                    If strTestChar <> "'" Then
                        strNewText &= strTestChar
                    End If
                Next intLoop
                ' Reassigning the text re-enables Save through TextChanged; the disable after
                ' clearing the box undoes that.
                txtStatusName2.Text = strNewText
            End If


            Dim strSQL As String = "INSERT INTO Status ("
            strSQL = strSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' The list's number, here '2', is the only value that differs from the other save
            ' handlers' inserts.
            strSQL = strSQL & "'" & txtStatusName2.Text & "', '2'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()

            ' Same untagged-row replacement as the list 1 save.
            strSQL = "DELETE FROM DranoRenWipe"
            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()
            Dim intCount As Short
            For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteData()
            Next intCount

            txtStatusName2.Text = ""
            txtStatusName2.Enabled = False
            cmdStatusSave2.Enabled = False
            Call PopulateStatusList()
            cmdStatusNew2.Enabled = True
            lstStatus2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as the list 1 save, for txtStatusName5 and StatusType "5".
    ''' </summary>
    Private Sub cmdStatusSave5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusSave5.Click
        Dim intLoop As Integer
        Dim lngLen As Long
        Dim strNewText As String
        Dim strTestChar As String
        txtStatusName5.Text = Trim(txtStatusName5.Text)
        If Trim(txtStatusName5.Text) > "" Then
            lstStatus5.Enabled = False
            cmdStatusNew5.Enabled = False
            cmdStatusSave5.Enabled = False
            Application.DoEvents()

            Dim strTempData As String = txtStatusName5.Text
            If InStr(strTempData, "'") > 0 Then
                strNewText = ""
                lngLen = Len(strTempData)
                For intLoop = 1 To lngLen
                    strTestChar = Mid(strTempData, intLoop, 1)
                    If strTestChar <> "'" Then
                        strNewText &= strTestChar
                    End If
                Next intLoop
                txtStatusName5.Text = strNewText
            End If


            Dim strSQL As String = "INSERT INTO Status ("
            strSQL = strSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' StatusType '5' ties the new row to lstStatus5 when PopulateStatusList reloads.
            strSQL = strSQL & "'" & txtStatusName5.Text & "', '5'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()

            strSQL = "DELETE FROM DranoRenWipe"
            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            Call WriteData()
            Dim intCount As Short
            For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteData()
            Next intCount

            txtStatusName5.Text = ""
            txtStatusName5.Enabled = False
            cmdStatusSave5.Enabled = False
            Call PopulateStatusList()
            cmdStatusNew5.Enabled = True
            lstStatus5.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Readies txtStatusName1 for a new name. Clearing the box fires TextChanged, which enables
    ''' cmdStatusSave1 even though the box is empty; the save handler ignores blank input, so that
    ''' click does nothing. New stays disabled until a save or delete finishes.
    ''' </summary>
    Private Sub cmdStatusNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew1.Click
        cmdStatusNew1.Enabled = False
        txtStatusName1.Text = ""
        txtStatusName1.Enabled = True
        txtStatusName1.Focus()
    End Sub
    ''' <summary>
    ''' Same as the list 1 New button, for list 2.
    ''' </summary>
    Private Sub cmdStatusNew2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew2.Click
        cmdStatusNew2.Enabled = False
        txtStatusName2.Text = ""
        txtStatusName2.Enabled = True
        txtStatusName2.Focus()
    End Sub
    ''' <summary>
    ''' Same as the list 1 New button, for list 5.
    ''' </summary>
    Private Sub cmdStatusNew5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew5.Click
        cmdStatusNew5.Enabled = False
        txtStatusName5.Text = ""
        txtStatusName5.Enabled = True
        txtStatusName5.Focus()
    End Sub
    ''' <summary>
    ''' Deletes the selected name from list 1 after a Yes/No confirmation. The item is removed from
    ''' the list box directly, without a reload, and the Status rows are removed by name, type '1'
    ''' and OnlineID. DranoRenWipe rows are rebuilt only when m_lngReturn, as left by WriteData, is
    ''' above zero.
    ''' </summary>
    Private Sub cmdStatusDelete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusDelete1.Click
        If lstStatus1.SelectedIndex > -1 Then
            ' The name is read once and reused for the prompt, the text-box check and the DELETE
            ' statement.
            Dim strName As String = lstStatus1.Text
            Dim strMsg As String = "Do you want to delete " & strName & "?"
            ' DefaultButton2 makes No the default, so pressing Enter at the prompt keeps the name.
            Dim shoStyle As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
            Dim strTitle As String = "DELETE Name?"
            Dim shoResponse As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, shoStyle, strTitle)

            ' A YesNo box answers only Yes or No, so every path past this check is a confirmed
            ' delete.
            If shoResponse = MsgBoxResult.No Then Exit Sub
            ' If the entry box still holds the same name, it is cleared and locked so a following
            ' Save cannot re-add it; clearing enables Save through TextChanged, but Save ignores
            ' blank input.
            If txtStatusName1.Text = strName Then
                txtStatusName1.Text = ""
                txtStatusName1.Enabled = False
            End If
            ' Delete stays off until the list is clicked again; New is held off until the database
            ' work ends.
            cmdStatusDelete1.Enabled = False
            cmdStatusNew1.Enabled = False
            ' Items.Remove drops the first item equal to the text, so a name listed twice keeps
            ' one copy in the list until the next reload, while the DELETE removes every matching
            ' row.
            lstStatus1.Items.Remove(lstStatus1.Text)

            ' Doubling apostrophes keeps the literal valid for any name; names saved by this form
            ' carry none because the save handlers strip them.
            m_strSQL = "DELETE FROM Status WHERE StatusName = '" & Replace(strName, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND StatusType = '1'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Call WriteData()
            ' When no row matched, the table is unchanged and the DranoRenWipe rows are left
            ' alone.
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Call WriteData()
                Dim intCount As Short
                ' One row per online user, as in the save handlers.
                For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    Call WriteData()
                Next intCount
            End If

            cmdStatusNew1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the list 1 delete, for lstStatus2 and StatusType '2'.
    ''' </summary>
    Private Sub cmdStatusDelete2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusDelete2.Click
        If lstStatus2.SelectedIndex > -1 Then
            Dim strName As String = lstStatus2.Text
            Dim strMsg As String = "Do you want to delete " & strName & "?"
            Dim shoStyle As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
            Dim strTitle As String = "DELETE Name?"
            Dim shoResponse As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, shoStyle, strTitle)

            If shoResponse = MsgBoxResult.No Then Exit Sub
            If txtStatusName2.Text = strName Then
                txtStatusName2.Text = ""
                txtStatusName2.Enabled = False
            End If
            cmdStatusDelete2.Enabled = False
            cmdStatusNew2.Enabled = False
            lstStatus2.Items.Remove(lstStatus2.Text)

            ' The type filter '2' keeps a name shared with another list from being removed there.
            m_strSQL = "DELETE FROM Status WHERE StatusName = '" & Replace(strName, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND StatusType = '2'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Call WriteData()
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Call WriteData()
                Dim intCount As Short
                For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    Call WriteData()
                Next intCount
            End If

            cmdStatusNew2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the list 1 delete, for lstStatus5 and StatusType '5'.
    ''' </summary>
    Private Sub cmdStatusDelete5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusDelete5.Click
        If lstStatus5.SelectedIndex > -1 Then
            Dim strName As String = lstStatus5.Text
            Dim strMsg As String = "Do you want to delete " & strName & "?"
            Dim shoStyle As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
            Dim strTitle As String = "DELETE Name?"
            Dim shoResponse As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, shoStyle, strTitle)

            If shoResponse = MsgBoxResult.No Then Exit Sub
            If txtStatusName5.Text = strName Then
                txtStatusName5.Text = ""
                txtStatusName5.Enabled = False
            End If
            cmdStatusDelete5.Enabled = False
            cmdStatusNew5.Enabled = False
            lstStatus5.Items.Remove(lstStatus5.Text)

            ' Rows of this name in other lists or under other OnlineIDs are left untouched.
            m_strSQL = "DELETE FROM Status WHERE StatusName = '" & Replace(strName, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND StatusType = '5'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Call WriteData()
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Call WriteData()
                Dim intCount As Short
                For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    Call WriteData()
                Next intCount
            End If

            cmdStatusNew5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the text, typed or set in code, turns Save on for that list; the save handlers
    ''' rely on disabling it after their own text changes.
    ''' </summary>
    Private Sub txtStatusName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusName1.TextChanged
        cmdStatusSave1.Enabled = True
    End Sub
    Private Sub txtStatusName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusName2.TextChanged
        cmdStatusSave2.Enabled = True
    End Sub
    Private Sub txtStatusName5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusName5.TextChanged
        cmdStatusSave5.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rule for list 6.
    ''' </summary>
    Private Sub txtStatusName6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatusName6.TextChanged
        cmdStatusSave6.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as the list 1 New button, for list 3.
    ''' </summary>
    Private Sub cmdStatusNew3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew3.Click
        cmdStatusNew3.Enabled = False
        txtStatusName3.Text = ""
        txtStatusName3.Enabled = True
        txtStatusName3.Focus()
    End Sub
    ''' <summary>
    ''' Same as the list 1 New button, for list 4.
    ''' </summary>
    Private Sub cmdStatusNew4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusNew4.Click
        cmdStatusNew4.Enabled = False
        txtStatusName4.Text = ""
        txtStatusName4.Enabled = True
        txtStatusName4.Focus()
    End Sub
    ''' <summary>
    ''' Same flow as the list 1 delete, for lstStatus3 and StatusType '3'.
    ''' </summary>
    Private Sub cmdStatusDelete3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatusDelete3.Click
        If lstStatus3.SelectedIndex > -1 Then
            Dim strName As String = lstStatus3.Text
            Dim strMsg As String = "Do you want to delete " & strName & "?"
            Dim shoStyle As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
            Dim strTitle As String = "DELETE Name?"
            Dim shoResponse As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, shoStyle, strTitle)

            If shoResponse = MsgBoxResult.No Then Exit Sub
            If txtStatusName3.Text = strName Then
                txtStatusName3.Text = ""
                txtStatusName3.Enabled = False
            End If
            cmdStatusDelete3.Enabled = False
            cmdStatusNew3.Enabled = False
            lstStatus3.Items.Remove(lstStatus3.Text)

            ' Matching on StatusType '3' confines the delete to the list the name was picked from.
            m_strSQL = "DELETE FROM Status WHERE StatusName = '" & Replace(strName, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND StatusType = '3'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Call WriteData()
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Call WriteData()
                Dim intCount As Short
                For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    Call WriteData()
                Next intCount
            End If
            ' New is turned back on whether or not any row was deleted.
            cmdStatusNew3.Enabled = True
        End If
    End Sub

End Class
