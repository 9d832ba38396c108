' Handles the preferences screen's lists of status names of types 3 and 4, its letter headers and
' its debt pools, letting the user add, delete and edit them against the database. Each change
' builds a statement in m_strSQL and runs it through WriteData; each lookup sets m_strWhichRead to
' "_Company", calls ReadData and reads the rows from m_recSelect_Company. After a status or header
' change, the DranoRenWipe rows for the current OnlineID are rebuilt, one per online user. The
' TextChanged handlers raise m_shoHeaderChanged and m_shoPoolChanged once m_shoFirstThrough is
' nonzero, and the Populate routines clear those flags after filling fields. ClearHeaderFields
' must run before PopulateHeadersFields, because the populate step only overwrites fields for
' which the database holds a non-empty value.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Net.Mail

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected type-4 status name for the current OnlineID after the user confirms it.
    ''' It then rebuilds the DranoRenWipe queue for every online user, but only if the delete
    ''' reported affected rows.
    ''' </summary>
    Private Sub cmdStatusDelete4_Click(sender As Object, e As EventArgs) Handles cmdStatusDelete4.Click

        Dim l_stlStatus4 As String
        Dim l_stlMessage As String
        Dim l_stlTitle As String
        Dim l_msgResponse As MsgBoxResult

        ' Nothing happens when no item is selected, because lstStatus4.Text would then not name a
        ' specific row.
        If lstStatus4.SelectedIndex > -1 Then
            l_stlStatus4 = lstStatus4.Text
            l_stlMessage = "Do you want to delete " & l_stlStatus4 & "?"
            l_stlTitle = "DELETE Name?"
            ' DefaultButton2 makes No the default button, so pressing Enter on the prompt cancels
            ' the delete.
            l_msgResponse = MsgBox(l_stlMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, l_stlTitle)
            If l_msgResponse = MsgBoxResult.No Then
                Exit Sub
            End If
            ' If the name being deleted is the one currently in the edit box, the box is emptied
            ' and locked so it cannot be saved back under a name that no longer exists.
            If txtStatusName4.Text = l_stlStatus4 Then
                txtStatusName4.Text = ""
                txtStatusName4.Enabled = False
            End If
            ' Both buttons stay disabled while the statements run; only New is re-enabled at the
            ' end, and Delete waits until lstStatus4_Click sees a new selection.
            cmdStatusDelete4.Enabled = False
            cmdStatusNew4.Enabled = False

            ' The item is taken out of the list before the database delete and is not put back,
            ' whatever the delete returns. Remove by text removes only the first matching entry.
            lstStatus4.Items.Remove(lstStatus4.Text)
            ' Doubling each apostrophe keeps the quoted literal intact, e.g. Bob's becomes
            ' 'Bob''s'. StatusType '4' and the OnlineID limit the delete to this list and this
            ' database.
            m_strSQL = "DELETE FROM Status WHERE StatusName = '" & Replace(l_stlStatus4, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND StatusType = '4'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' Stores the source line number of this statement before the write runs.
            ' GetFileLineNumber returns 0 when no debug symbols are available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' The wipe queue is rebuilt only when m_lngReturn is above zero after the delete. A
            ' name that was already gone leaves DranoRenWipe untouched.
            If m_lngReturn > 0 Then
                'NOW WIPE FROM INSERT UPLOADER EVERYONE THAT HAS 
                'AN OnlineID OF DataBaseOnlineID AND 
                'WhoFor - FOR ANY OF THE onlineUsers - THAT HAS NOT BEEN DELETED IN UNIFY 
                'SO THE CLIENTS IPHONES DO NOT KEEP THE RECORD IN THEIR DATA BASES 
                'AND ANY OTHER USER WHO DID NOT REQUEST THE DELETION!   Upload(s) from them will also wipe!
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                ' Only rows with an empty or null Tagged are removed, so rows whose Tagged is
                ' filled survive the rebuild.
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
                Dim l_intCounter As Int16
                ' The users are indexed from 1 up to p_shoOnlineUsers(p_shoDataBase). With 3 users
                ' this inserts three rows (users 1, 2 and 3), each holding only OnlineID and
                ' WhoFor; with a count of 0 the loop does not run and the queue is left empty.
                For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                Next
            End If
            ' Delete stays disabled here, so a second delete needs a fresh click in lstStatus4.
            cmdStatusNew4.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Inserts the text in txtStatusName3 as a new type-3 status with a UTC stamp, rebuilds the
    ''' DranoRenWipe queue, then resets the editor and reloads the status lists.
    ''' </summary>
    Private Sub cmdStatusSave3_Click(sender As Object, e As EventArgs) Handles cmdStatusSave3.Click

        Dim l_lngLength As Long
        Dim l_lngCounter As Long
        Dim l_stlPart1 As String
        Dim l_stlCharacter As String
        Dim l_stlNewName As String

        txtStatusName3.Text = Trim(txtStatusName3.Text)
        ' The string comparison is true for any non-empty text, so a blank or all-space name saves
        ' nothing and leaves the controls as they were.
        If Trim(txtStatusName3.Text) > "" Then
            lstStatus3.Enabled = False
            cmdStatusNew3.Enabled = False
            cmdStatusSave3.Enabled = False
            ' DoEvents lets the disabled controls repaint before the database calls block the UI
            ' thread.
            System.Windows.Forms.Application.DoEvents()

            l_stlPart1 = txtStatusName3.Text
            ' Apostrophes are removed from the name rather than doubled, e.g. O'Brien's is stored
            ' as OBriens. The cleaned text is written back to the box so the inserted value
            ' matches what the user sees.
            If InStr(l_stlPart1, "'") > 0 Then
                l_stlNewName = ""
                l_lngLength = Len(l_stlPart1)
                For l_lngCounter = 1 To l_lngLength
                    l_stlCharacter = Mid(l_stlPart1, l_lngCounter, 1)
                    If l_stlCharacter <> "'" Then
                        l_stlNewName = l_stlNewName & l_stlCharacter
                    End If
                Next
                txtStatusName3.Text = l_stlNewName
            End If

            m_strSQL = "INSERT INTO Status ("
            m_strSQL = m_strSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL & "'" & txtStatusName3.Text & "', '3'"
            ' The UTC time is turned into text by implicit Date-to-String conversion, so its
            ' layout follows the current culture's date format.
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            'NOW WIPE FROM INSERT UPLOADER EVERYONE THAT HAS 
            'AN OnlineID OF DataBaseOnlineID AND 
            'WhoFor - FOR ANY OF THE onlineUsers - THAT HAS NOT BEEN DELETED IN UNIFY 
            'SO THE CLIENTS IPHONES DO NOT KEEP THE RECORD IN THEIR DATA BASES 
            'AND ANY OTHER USER WHO DID NOT REQUEST THE DELETION!   Upload(s) from them will also wipe!
            m_strSQL = "DELETE FROM DranoRenWipe"
            m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            Dim l_intCounter As Int16
            ' Unlike the delete handlers, this rebuild runs after every save without checking
            ' m_lngReturn.
            For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
            Next
            ' The editor is emptied and locked so the next entry has to start from the New button.
            txtStatusName3.Text = ""
            txtStatusName3.Enabled = False
            cmdStatusSave3.Enabled = False
            ' The list is reloaded from the database instead of having the item added locally, so
            ' it shows exactly what was stored.
            PopulateStatusList()
            cmdStatusNew3.Enabled = True
            lstStatus3.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as cmdStatusSave3_Click, but for the type-4 controls, and writes
    ''' StatusType '4'.
    ''' </summary>
    Private Sub cmdStatusSave4_Click(sender As Object, e As EventArgs) Handles cmdStatusSave4.Click

        Dim l_lngLength As Long
        Dim l_lngCounter As Long
        Dim l_stlPart1 As String
        Dim l_stlCharacter As String
        Dim l_stlNewName As String

        txtStatusName4.Text = Trim(txtStatusName4.Text)
        If Trim(txtStatusName4.Text) > "" Then
            lstStatus4.Enabled = False
            cmdStatusNew4.Enabled = False
            cmdStatusSave4.Enabled = False
            System.Windows.Forms.Application.DoEvents()

            l_stlPart1 = txtStatusName4.Text
            ' Same apostrophe stripping as the type-3 save; the stripped name is what gets
            ' inserted.
            If InStr(l_stlPart1, "'") > 0 Then
                l_stlNewName = ""
                l_lngLength = Len(l_stlPart1)
                For l_lngCounter = 1 To l_lngLength
                    l_stlCharacter = Mid(l_stlPart1, l_lngCounter, 1)
                    If l_stlCharacter <> "'" Then
                        l_stlNewName = l_stlNewName & l_stlCharacter
                    End If
                Next
                txtStatusName4.Text = l_stlNewName
            End If

            m_strSQL = "INSERT INTO Status ("
            m_strSQL = m_strSQL & "StatusName, StatusType, RecordStamp, OnlineID"
            m_strSQL = m_strSQL & ") VALUES ("
            ' '4' is the only value that separates these rows from the type-3 list in the same
            ' Status table.
            m_strSQL = m_strSQL & "'" & txtStatusName4.Text & "', '4'"
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            'NOW WIPE FROM INSERT UPLOADER EVERYONE THAT HAS 
            'AN OnlineID OF DataBaseOnlineID AND 
            'WhoFor - FOR ANY OF THE onlineUsers - THAT HAS NOT BEEN DELETED IN UNIFY 
            'SO THE CLIENTS IPHONES DO NOT KEEP THE RECORD IN THEIR DATA BASES 
            'AND ANY OTHER USER WHO DID NOT REQUEST THE DELETION!   Upload(s) from them will also wipe!
            m_strSQL = "DELETE FROM DranoRenWipe"
            m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            Dim l_intCounter As Int16
            For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
            Next

            txtStatusName4.Text = ""
            txtStatusName4.Enabled = False
            cmdStatusSave4.Enabled = False
            PopulateStatusList()
            cmdStatusNew4.Enabled = True
            lstStatus4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Delete is only enabled once a real item is selected; clicks on empty space leave
    ''' SelectedIndex at -1.
    ''' </summary>
    Private Sub lstStatus3_Click(sender As Object, e As EventArgs) Handles lstStatus3.Click
        If lstStatus3.SelectedIndex > -1 Then
            cmdStatusDelete3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the type-4 Delete button, which cmdStatusDelete4_Click leaves disabled after it
    ''' runs.
    ''' </summary>
    Private Sub lstStatus4_Click(sender As Object, e As EventArgs) Handles lstStatus4.Click
        If lstStatus4.SelectedIndex > -1 Then
            cmdStatusDelete4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables Delete for every header except "Main"; the match is case-sensitive here, while
    ''' cmdDeleteHeader_Click repeats the check.
    ''' </summary>
    Private Sub lstLetterHeaders_Click(sender As Object, e As EventArgs) Handles lstLetterHeaders.Click
        If lstLetterHeaders.SelectedIndex > -1 Then
            If lstLetterHeaders.Text = "Main" Then
                cmdDeleteHeader.Enabled = False
            Else
                cmdDeleteHeader.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked header into the edit fields. If the current header has unsaved
    ''' changes, it first offers to save them, and a save that SaveHeaders skips cancels the switch.
    ''' </summary>
    Private Sub lstLetterHeaders_DoubleClick(sender As Object, e As EventArgs) Handles lstLetterHeaders.DoubleClick

        Dim l_stlHeaderName As String

        If lstLetterHeaders.SelectedIndex > -1 Then

            l_stlHeaderName = lstLetterHeaders.Text
            ' The selection is cleared right away, so a single click afterwards is needed before
            ' Delete is enabled again.
            lstLetterHeaders.SelectedIndex = -1
            ' Double-clicking the header already being edited does nothing, so unsaved edits in it
            ' are neither prompted for nor lost.
            If txtHeaderName.Text = l_stlHeaderName Then
                Exit Sub
            End If
            cmdSaveHeader.Enabled = False
            DisableHeaderFields()
            Dim l_stlMessage As String
            Dim l_stlTitle As String
            Dim l_msgResponse As MsgBoxResult
            ' m_shoHeaderChanged is 1 only when LeaderHead_TextChanged fired after
            ' m_shoFirstThrough was set, meaning the user edited a field.
            If m_shoHeaderChanged = 1 Then
                ' The flag is cleared before the prompt, so answering No throws the edits away and
                ' goes on to load the new header.
                m_shoHeaderChanged = 0
                Dim l_stlHeaderToCheck As String
                l_stlHeaderToCheck = Trim(txtHeaderName.Text)
                l_stlMessage = "Do you want to save changes to " & l_stlHeaderToCheck & "?"
                l_stlTitle = "Save Changes First?"
                l_msgResponse = MsgBox(l_stlMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_stlTitle)
                If l_msgResponse = vbYes Then
                    lstLetterHeaders.Enabled = False
                    SaveHeaders()
                    ' m_shoSkipSaveHeader = 1 after SaveHeaders means the save did not go through.
                    ' The flag is set back to 1 and the fields reopened, so the user stays on the
                    ' unsaved header instead of losing it.
                    If m_shoSkipSaveHeader = 1 Then
                        'LEAVE CHANGE AS TRUE AND EXIT 
                        cmdNewHeader.Enabled = True
                        lstLetterHeaders.Enabled = True
                        m_shoHeaderChanged = 1
                        EnableHeaderFields()
                        Exit Sub
                    End If
                    ' After a successful save the lists are reloaded so a renamed header shows
                    ' under its new name.
                    m_shoHeaderChanged = 0
                    PopulateHeadersList()
                    cmdNewHeader.Enabled = True
                    lstLetterHeaders.Enabled = True
                End If
                'NOW CONTINUE 
            End If
            ' The fields are cleared before the name is set, because ClearHeaderFields also
            ' empties txtHeaderName. PopulateHeadersFields uses the name as its key and only fills
            ' columns that are non-empty.
            ClearHeaderFields()
            txtHeaderName.Text = l_stlHeaderName
            PopulateHeadersFields()
            EnableHeaderFields()
            ' The loaded header is an existing record, so it is marked as not new.
            m_shoHeaderIsNew = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads the LetterHeaders row whose HeaderName equals txtHeaderName for this OnlineID,
    ''' skipping rows flagged WipeRow, and copies its columns into the edit boxes. If no row
    ''' matches, the boxes keep their current text.
    ''' </summary>
    Private Sub PopulateHeadersFields()

        m_strSQL = "SELECT LetterHeaders.* FROM LetterHeaders"
        m_strSQL = m_strSQL & " WHERE HeaderName = '" & Replace(txtHeaderName.Text, "'", "''") & "'"
        ' Rows with WipeRow true are treated as deleted; a null WipeRow counts as live.
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "_Company"
        ReadData()
        If m_recSelect_Company.Rows.Count > 0 Then
            Dim l_stlDataItem As String
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("CoNameLH").ToString)
            ' An empty column leaves the box untouched, so callers must clear the fields first or
            ' stale values from the previous header would remain.
            If l_stlDataItem > "" Then
                txtCoNameLH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("ContactLH").ToString)
            If l_stlDataItem > "" Then
                txtContactLH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("Address1LH").ToString)
            If l_stlDataItem > "" Then
                txtAddress1LH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("Address2LH").ToString)
            If l_stlDataItem > "" Then
                txtAddress2LH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("PhoneLH").ToString)
            If l_stlDataItem > "" Then
                txtPhoneLH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("WebsiteLH").ToString)
            If l_stlDataItem > "" Then
                txtWebsiteLH.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("EnvelopeReturnName").ToString)
            If l_stlDataItem > "" Then
                txtEnvelopeReturnName.Text = l_stlDataItem
            End If
            ' Records the name as loaded, before any user edit.
            m_strStartHeaderName = txtHeaderName.Text
            ' Only the "Main" header, matched case-sensitively, has its values copied into the
            ' m_str…LH fields, trimmed.
            If txtHeaderName.Text = "Main" Then
                m_strEnvelopeReturnName = Trim(txtEnvelopeReturnName.Text)
                m_strCoNameLH = Trim(txtCoNameLH.Text)
                m_strContactLH = Trim(txtContactLH.Text)
                m_strAddress1LH = Trim(txtAddress1LH.Text)
                m_strAddress2LH = Trim(txtAddress2LH.Text)
                m_strPhoneLH = Trim(txtPhoneLH.Text)
                m_strWebsiteLH = Trim(txtWebsiteLH.Text)
            End If
        End If

        ' Filling the boxes above fires LeaderHead_TextChanged, which enables Save and sets the
        ' change flag; these lines undo that so a freshly loaded header counts as unchanged.
        cmdSaveHeader.Enabled = False
        cmdDeleteHeader.Enabled = False
        m_shoHeaderChanged = 0

    End Sub

    ''' <summary>
    ''' Reads the live DebtPools row named in txtDebtPool for this OnlineID and shows its name and
    ''' its header in cboHeaderName. Non-empty values are copied only when a row is found.
    ''' </summary>
    Private Sub PopulatePoolFields()

        m_strSQL = "SELECT DebtPools.* FROM DebtPools"
        m_strSQL = m_strSQL & " WHERE DebtPool = '" & Replace(txtDebtPool.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "_Company"
        ReadData()
        If m_recSelect_Company.Rows.Count > 0 Then
            Dim l_stlDataItem As String
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("DebtPool").ToString)
            If l_stlDataItem > "" Then
                txtDebtPool.Text = l_stlDataItem
            End If
            l_stlDataItem = Trim(m_recSelect_Company.Rows(0)("HeaderName").ToString)
            If l_stlDataItem > "" Then
                cboHeaderName.Text = l_stlDataItem
            End If
            ' Records the pool name as loaded; it is only set when a row was found.
            m_strStartDebtPool = txtDebtPool.Text
        End If

        ' Setting txtDebtPool and cboHeaderName above fires DebtPool_TextChanged, so the Save
        ' state and m_shoPoolChanged are reset afterwards.
        cmdSavePool.Enabled = False
        cmdDeletePool.Enabled = False
        m_shoPoolChanged = 0

    End Sub

    ''' <summary>
    ''' Refills lstLetterHeaders, CboDefaultHeader and cboHeaderName from the same query, so all
    ''' three list the live headers for this OnlineID in the order they are returned.
    ''' </summary>
    Private Sub PopulateHeadersList()

        Dim l_lngCounter As Long
        lstLetterHeaders.Items.Clear()
        CboDefaultHeader.Items.Clear()
        CboDefaultHeader.Text = ""
        cboHeaderName.Items.Clear()
        ' Emptying cboHeaderName's text raises the events handled by DebtPool_TextChanged, so once
        ' m_shoFirstThrough is nonzero this can enable pool Save and set m_shoPoolChanged.
        cboHeaderName.Text = ""
        m_strSQL = "SELECT LetterHeaders.* FROM LetterHeaders"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "_Company"
        ReadData()
        Dim l_stlHeaderName As String
        If m_recSelect_Company.Rows.Count > 0 Then
            ' Each name is trimmed and added to all three controls, so the lists always hold the
            ' same entries in the same order.
            For l_lngCounter = 0 To m_recSelect_Company.Rows.Count - 1
                l_stlHeaderName = Trim(m_recSelect_Company.Rows(l_lngCounter)("HeaderName").ToString)
                lstLetterHeaders.Items.Add(l_stlHeaderName)
                CboDefaultHeader.Items.Add(l_stlHeaderName)
                cboHeaderName.Items.Add(l_stlHeaderName)
            Next
        End If
        ' An empty m_strDefaultHeader falls back to "Main", and the variable itself is updated,
        ' not just the combo text.
        If m_strDefaultHeader = "" Then
            m_strDefaultHeader = "Main"
        End If
        CboDefaultHeader.Text = m_strDefaultHeader

    End Sub

    ''' <summary>
    ''' Refills lstDebtPools and CboDefaultPool with the live pools for this OnlineID and restores
    ''' the default pool, falling back to "Main" when none is set.
    ''' </summary>
    Private Sub PopulatePoolList()

        Dim l_lngCounter As Long
        lstDebtPools.Items.Clear()
        CboDefaultPool.Items.Clear()
        CboDefaultPool.Text = ""
        m_strSQL = "SELECT DebtPools.* FROM DebtPools"
        m_strSQL = m_strSQL & " WHERE (WipeRow = False OR WipeRow IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "_Company"
        ReadData()
        Dim l_stlDebtPool As String
        If m_recSelect_Company.Rows.Count > 0 Then
            For l_lngCounter = 0 To m_recSelect_Company.Rows.Count - 1
                l_stlDebtPool = Trim(m_recSelect_Company.Rows(l_lngCounter)("DebtPool").ToString)
                lstDebtPools.Items.Add(l_stlDebtPool)
                CboDefaultPool.Items.Add(l_stlDebtPool)
            Next
        End If
        ' As with headers, the fallback is written into m_strDefaultPool itself.
        If m_strDefaultPool = "" Then
            m_strDefaultPool = "Main"
        End If
        CboDefaultPool.Text = m_strDefaultPool

    End Sub

    ''' <summary>
    ''' Empties all eight header boxes, including the name. Each assignment can fire
    ''' LeaderHead_TextChanged, so callers reset m_shoHeaderChanged when that matters.
    ''' </summary>
    Private Sub ClearHeaderFields()

        txtHeaderName.Text = ""
        txtCoNameLH.Text = ""
        txtContactLH.Text = ""
        txtAddress1LH.Text = ""
        txtAddress2LH.Text = ""
        txtPhoneLH.Text = ""
        txtWebsiteLH.Text = ""
        txtEnvelopeReturnName.Text = ""

    End Sub

    ''' <summary>
    ''' Locks every header box, name included, so nothing can be edited while a switch, save or
    ''' delete is in progress.
    ''' </summary>
    Private Sub DisableHeaderFields()

        txtHeaderName.Enabled = False
        txtCoNameLH.Enabled = False
        txtContactLH.Enabled = False
        txtAddress1LH.Enabled = False
        txtAddress2LH.Enabled = False
        txtPhoneLH.Enabled = False
        txtWebsiteLH.Enabled = False
        txtEnvelopeReturnName.Enabled = False

    End Sub

    ''' <summary>
    ''' Unlocks the header boxes; the name box stays locked for "Main" in any letter case, so the
    ''' main header cannot be renamed while the others can.
    ''' </summary>
    Private Sub EnableHeaderFields()
        If UCase(txtHeaderName.Text) = "MAIN" Then
            txtHeaderName.Enabled = False
        Else
            txtHeaderName.Enabled = True
        End If
        txtCoNameLH.Enabled = True
        txtContactLH.Enabled = True
        txtAddress1LH.Enabled = True
        txtAddress2LH.Enabled = True
        txtPhoneLH.Enabled = True
        txtWebsiteLH.Enabled = True
        txtEnvelopeReturnName.Enabled = True
    End Sub
    ''' <summary>
    ''' Any edit in the eight header boxes, name included, enables Save and marks the header as
    ''' changed, which lstLetterHeaders_DoubleClick checks before switching headers.
    ''' </summary>
    Private Sub LeaderHead_TextChanged(sender As Object, e As EventArgs) Handles txtCoNameLH.TextChanged,
        txtContactLH.TextChanged,
        txtAddress1LH.TextChanged,
        txtAddress2LH.TextChanged,
        txtPhoneLH.TextChanged,
        txtWebsiteLH.TextChanged,
        txtEnvelopeReturnName.TextChanged,
        txtHeaderName.TextChanged

        ' While m_shoFirstThrough is 0, text set during form loading does not count as a user
        ' change.
        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If
        cmdSaveHeader.Enabled = True
        m_shoHeaderChanged = 1

    End Sub

    ''' <summary>
    ''' Marks the debt pool as changed when its name box or header combo changes, through typing or
    ''' through a new list selection.
    ''' </summary>
    Private Sub DebtPool_TextChanged(sender As Object, e As EventArgs) Handles txtDebtPool.TextChanged,
        cboHeaderName.TextChanged, cboHeaderName.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If
        cmdSavePool.Enabled = True
        m_shoPoolChanged = 1

    End Sub

    ''' <summary>
    ''' Deletes the selected letter header after confirmation, moves every debt pool that used it
    ''' onto m_strDefaultHeader, and rebuilds the DranoRenWipe queue after each step that changed
    ''' rows. Other form buttons are locked during the work and re-enabled at the end.
    ''' </summary>
    Private Sub cmdDeleteHeader_Click(sender As Object, e As EventArgs) Handles cmdDeleteHeader.Click

        Dim l_stlSQL As String
        Dim l_stlMessage As String
        Dim l_stlTitle As String
        Dim l_msgResponse As MsgBoxResult
        Dim l_intCounter As Int16
        Dim l_stlHeaderName As String
        Dim l_shoNewHeader As Int16
        Dim l_booFieldsOn As Boolean

        Cursor.Current = Cursors.WaitCursor

        If lstLetterHeaders.SelectedIndex > -1 Then
            l_stlHeaderName = lstLetterHeaders.Text
            ' "Main" is refused here even if the button was enabled, matching the case-sensitive
            ' check in lstLetterHeaders_Click.
            If l_stlHeaderName = "Main" Then
                MsgBox("You can not delete the 'Main' (default) letter head!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' This comparison ignores case, so a header named "branch" is refused when the default
            ' is "Branch". Pools are reassigned to the default below, so the default must still
            ' exist.
            If UCase(l_stlHeaderName) = UCase(m_strDefaultHeader) Then
                MsgBox("You can not delete the letter head that is being used as the 'default' to replace deleted letter heads!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            l_stlMessage = "Do you want to delete:  " & l_stlHeaderName & " ?"
            l_stlTitle = "Delete Header?"
            l_msgResponse = MsgBox(l_stlMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, l_stlTitle)
            If l_msgResponse = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Records whether the edit boxes were unlocked before they are disabled, so the same
            ' state can be restored at the end.
            l_booFieldsOn = txtCoNameLH.Enabled
            DisableHeaderFields()
            cmdEnter.Enabled = False
            cmdCloseIndy.Enabled = False
            cmdCreditorsWith.Enabled = False
            cmdCreditorsWithOut.Enabled = False
            CmdCancel.Enabled = False
            cmdGoLetters.Enabled = False
            cmdSaveGoLetters.Enabled = False
            cmdDeleteHeader.Enabled = False
            ' When the header open in the editor is the one being deleted, the editor is cleared.
            ' l_shoNewHeader then stops the fields from being re-enabled and triggers the
            ' change-flag reset after the reload.
            If txtHeaderName.Text = l_stlHeaderName Then
                DisableHeaderFields()
                ClearHeaderFields()
                cmdSaveHeader.Enabled = False
                cmdNewHeader.Enabled = True
                l_shoNewHeader = 1
            End If
            ' The delete has no WipeRow condition, so it removes the named row for this OnlineID
            ' whether or not the row is flagged.
            l_stlSQL = "DELETE FROM LetterHeaders WHERE HeaderName = '" & Replace(l_stlHeaderName, "'", "''") & "'"
            l_stlSQL = l_stlSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_stlSQL
            WriteData()
            ' The wipe queue is rebuilt here only if the LetterHeaders delete reported affected
            ' rows.
            If m_lngReturn > 0 Then
                'NOW WIPE FROM INSERT UPLOADER EVERYONE THAT HAS 
                'AN OnlineID OF DataBaseOnlineID AND 
                'WhoFor - FOR ANY OF THE onlineUsers - THAT HAS NOT BEEN DELETED IN UNIFY 
                'SO THE CLIENTS IPHONES DO NOT KEEP THE RECORD IN THEIR DATA BASES 
                'AND ANY OTHER USER WHO DID NOT REQUEST THE DELETION!   Upload(s) from them will also wipe!
                l_stlSQL = "DELETE FROM DranoRenWipe"
                l_stlSQL = l_stlSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_stlSQL = l_stlSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_stlSQL
                WriteData()
                For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    l_stlSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    l_stlSQL = l_stlSQL & ") VALUES ("
                    l_stlSQL = l_stlSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    l_stlSQL = l_stlSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
                    l_stlSQL = l_stlSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_stlSQL
                    WriteData()
                Next
            End If
            'NOW UPDATE DEBTPOOLS WITH THE DEFAULT HEADER NAME   
            'use current m_strDefaultHeader as it should not change at this time 
            'in case the user made a change since entering this proc
            l_stlSQL = "UPDATE DebtPools SET HeaderName = '" & Replace(m_strDefaultHeader, "'", "''") & "'"
            l_stlSQL = l_stlSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' Example: deleting Branch while m_strDefaultHeader is Main sets every Branch pool of
            ' this OnlineID to Main and gives it a new UTC RecordStamp. This runs even when the
            ' delete above removed nothing.
            l_stlSQL = l_stlSQL & " WHERE HeaderName = '" & Replace(l_stlHeaderName, "'", "''") & "'"
            l_stlSQL = l_stlSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_stlSQL
            WriteData()
            ' A second rebuild runs when pools were reassigned, so one header delete can rebuild
            ' the queue twice.
            If m_lngReturn > 0 Then
                'NOW WIPE FROM INSERT UPLOADER EVERYONE THAT HAS 
                'AN OnlineID OF DataBaseOnlineID AND 
                'WhoFor - FOR ANY OF THE onlineUsers - THAT HAS NOT BEEN DELETED IN UNIFY 
                'SO THE CLIENTS IPHONES DO NOT KEEP THE RECORD IN THEIR DATA BASES 
                'AND ANY OTHER USER WHO DID NOT REQUEST THE DELETION!   Upload(s) from them will also wipe!
                l_stlSQL = "DELETE FROM DranoRenWipe"
                l_stlSQL = l_stlSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_stlSQL = l_stlSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_stlSQL
                WriteData()
                For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    l_stlSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    l_stlSQL = l_stlSQL & ") VALUES ("
                    l_stlSQL = l_stlSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    l_stlSQL = l_stlSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
                    l_stlSQL = l_stlSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = l_stlSQL
                    WriteData()
                Next
            End If
            ' The reload clears and refills all three header lists and restores CboDefaultHeader.
            PopulateHeadersList()
            'SET CHANGE TO FALSE 
            If l_shoNewHeader = 1 Then
                ' ClearHeaderFields fired LeaderHead_TextChanged and set the change flag; it is
                ' reset so the emptied editor does not prompt to save.
                m_shoHeaderChanged = 0
            ElseIf l_booFieldsOn Then
                ' Otherwise the edit boxes are unlocked again only if they were unlocked before
                ' the delete began.
                EnableHeaderFields()
            End If
        End If

        ' These buttons are re-enabled whether or not a header was selected; the early exits above
        ' return before reaching this point.
        cmdCloseIndy.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        cmdEnter.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True

        Cursor.Current = Cursors.Default

    End Sub

End Class
