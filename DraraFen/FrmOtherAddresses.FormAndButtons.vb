' Maintains "other address" records for whichever online database the user may reach. Load lists
' the permitted databases, and Shown either opens Panel3 or loads the single one through DoOnShow,
' which fills the name and letter lists. TextChanged handlers raise m_shoAddressChanged and
' m_shoIDFieldsChanged. Close, New and double-click read those flags to offer a save before
' leaving the current record. Every database call is prepared by setting the shared m_strSQL and
' m_strErrorLine first, and reads arrive in m_recSelect1. Closing returns to FrmAccount or FrmMenu
' depending on p_shoGarnisheesFrom1.
Imports System.Data.OleDb

Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When m_shoCancel is 1 the menu is shown and the routine exits before p_shoGarnisheesFrom1 is
    ''' reset. Otherwise the flag picks FrmAccount (1) or FrmMenu and is then cleared to 0, so a
    ''' later opening from another screen returns to the menu.
    ''' </summary>
    Private Sub FrmOtherAddresses_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseConnections()
        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        If p_shoGarnisheesFrom1 = 1 Then
            CloseConnections()
            FrmAccount.Show()
        Else
            CloseConnections()
            FrmMenu.Show()
        End If
        p_shoGarnisheesFrom1 = 0
    End Sub

    ''' <summary>
    ''' Runs only when chkUpLow is checked and the trimmed text is not empty. The text passes
    ''' through the shared m_strSender field: trimmed and lowercased here, reworked by UpLow, then
    ''' written back. For example "  JOHN SMITH " becomes "john smith" before UpLow sees it. The
    ''' sender is used late-bound, so any handled control must expose a text property.
    ''' </summary>
    Private Sub Fields_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.Leave, txtFirstName.Leave, txtMailName1.Leave, txtMailName2.Leave, txtAddress1.Leave, txtAddress2.Leave, txtCity.Leave, txtOther1.Leave, txtOther2.Leave
        '********************************************************************************
        '*  Fields_Leave() - Changes string to lower case except for first letter of     *
        '*      each word.                                                               *
        '********************************************************************************
        'Convert to lower except for first letter of each word
        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            ' UpLow takes its input from m_strSender and leaves its result there, so this
            ' assignment must come before the call and the read-back after it.
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
    End Sub

    ''' <summary>
    ''' Builds the database choice list and copies the five p_shoUseLO entries into m_shoUseLO. If
    ''' no database qualifies, the user is refused and the form closes with p_shoDontCloseMain set
    ''' to 1.
    ''' </summary>
    Private Sub FrmOtherAddresses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim shoShow As Short

        Call SetResolution()
        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        For shoShow = 1 To 5
            m_shoUseLO(shoShow) = p_shoUseLO(shoShow)
        Next shoShow
        lstDB.Items.Clear()
        For shoShow = 1 To 5
            ' A database is listed only when it has a non-empty online ID and its
            ' p_shoOtherAddressesGen entry equals 1.
            If p_strOnlineID(shoShow) > "" And p_shoOtherAddressesGen(shoShow) = 1 Then
                ' The index is appended after 200 spaces so that it sits at the very end of the
                ' item text, outside the visible part of the name. Shown reads it back with
                ' Right(...,1), which works because the index is a single digit from 1 to 5.
                lstDB.Items.Add(p_strOnlineName(shoShow) + Space(200) + Trim(CStr(shoShow)))
            End If
        Next
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbExclamation)
            p_shoDontCloseMain = 1
            Me.Close()
        End If
        Cursor.Current = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' With more than one permitted database, Panel3 is made visible and DoOnShow is not called
    ''' here.
    ''' </summary>
    Private Sub FrmOtherAddresses_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        System.Windows.Forms.Application.DoEvents()
        If lstDB.Items.Count > 1 Then
            Panel3.Visible = True
            Exit Sub
        End If
        ' With one entry, its last character is the database index. For example "Main" + 200
        ' spaces + "3" gives Right = "3", so p_shoDataBase = 3.
        p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items(0), 1))
        DoOnShow()
    End Sub

    ''' <summary>
    ''' Close, New and OpenLetter3 stay disabled while loading and are enabled again at the end.
    ''' When the caller is the find screen, the found record is loaded first by setting txtIdNumber
    ''' and then calling EnableFields and PopulateFields. The name list and the letters list are
    ''' filled after that.
    ''' </summary>
    Private Sub DoOnShow()
        Dim strSQL As String

        Text = Text + " - " + p_strOnlineName(p_shoDataBase)

        cmdClose.Enabled = False
        cmdNew.Enabled = False
        cmdOpenLetter3.Enabled = False

        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor


        If p_strFromScreen = "find" Then
            txtIdNumber.Text = p_strFindIDNumber
            EnableFields()
            PopulateFields()
        End If
        PopulateNameList()
        ' Selects letters flagged for other addresses that are not marked NeedDelete, belong to
        ' the current online ID, and are either shared (blank or null company) or tied to
        ' p_strCompanyID.
        strSQL = "SELECT LetterName, LetterPath FROM NonScheduledLetters"
        strSQL = strSQL + " WHERE OtherAddress = TRUE"
        strSQL = strSQL + " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL + " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL OR PrivateCompanyID = ?)"
        strSQL = strSQL + " AND OnlineID = ?;"
        ' The connection is reopened only when it is closed or broken, because the adapter needs a
        ' usable m_Connection.
        If m_Connection.State = ConnectionState.Closed _
                                     Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
        ' OleDb binds "?" markers by position, so the company value must be added before the
        ' online ID to match the SQL order. Nothing values are replaced with "" before binding.
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", If(p_strCompanyID, ""))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", If(p_strOnlineID(p_shoDataBase), ""))
        ' Fill appends rows to an existing table, so m_recSelect1 is cleared first to drop rows
        ' left by earlier reads.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            Dim shoRows As Long
            Dim strLetter As String
            Dim strPath As String

            For shoRows = 0 To m_recSelect1.Rows.Count - 1
                strLetter = Trim(m_recSelect1.Rows(shoRows).Item("LetterName").ToString)
                strPath = Trim(m_recSelect1.Rows(shoRows).Item("LetterPath").ToString)
                ' The letter name is padded with 100 spaces and followed by "#" and the path, so
                ' the path can be recovered from the text after "#" while only the name shows in
                ' the list.
                strLetter = strLetter + Space(100) + "#" + strPath
                lstLetters.Items.Add(strLetter)
            Next
        End If
        ' The connection is closed as soon as the letters are read, and the button colours are
        ' reset to the defaults afterwards.
        CloseConnections()

        Cursor.Current = Cursors.Default
        cmdClose.BackColor = p_clrBackColorDefault

        'Backcolor
        cmdOpenLetter3.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdNew.BackColor = p_clrBackColorDefault
        cmdDelete.BackColor = p_clrBackColorDefault

        'Forecolor
        cmdClose.ForeColor = p_clrFontColorDefault
        cmdOpenLetter3.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdNew.ForeColor = p_clrFontColorDefault
        cmdDelete.ForeColor = p_clrFontColorDefault
        cmdClose.Enabled = True
        cmdOpenLetter3.Enabled = True
        cmdNew.Enabled = True
    End Sub

    ''' <summary>
    ''' A last or first name change sets both flags, because it is also a change to the address
    ''' record.
    ''' </summary>
    Private Sub IDFieldsChanged(sender As Object, e As EventArgs) Handles txtLastName.TextChanged, txtFirstName.TextChanged
        '********************************************************************************
        '*  IDFieldsChanged - Sets flags and enables cmdSave                            *
        '********************************************************************************
        m_shoIDFieldsChanged = 1
        m_shoAddressChanged = 1
        cmdSave.Enabled = True
    End Sub

    Private Sub TxtWebSite_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtWebSite.Leave
        '********************************************************************************
        '*  TxtWebSite_Leave - Enables LinkLabel3 if txtWebSite is not empty            *
        '********************************************************************************
        If Trim(txtWebSite.Text) > "" Then
            LinkLabel3.Enabled = True
        Else
            LinkLabel3.Enabled = False
        End If
    End Sub

    Private Sub TxtEmail_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtEmail.Leave
        '********************************************************************************
        '*  TxtEmail_Leave - Enables LinkLabel1 if txtEmail is not empty                *
        '********************************************************************************
        If Trim(txtEmail.Text) > "" Then
            LinkLabel1.Enabled = True
        Else
            LinkLabel1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changes to these fields set only m_shoAddressChanged, not m_shoIDFieldsChanged.
    ''' </summary>
    Private Sub TextFieldsChanged(sender As Object, e As EventArgs) Handles txtFax.TextChanged, txtMailName1.TextChanged, txtMailName2.TextChanged, txtAddress1.TextChanged, txtAddress2.TextChanged, txtCity.TextChanged, txtState.TextChanged, txtZip.TextChanged, txtCell.TextChanged, txtPhone2.TextChanged, txtPhone1.TextChanged, txtOther1.TextChanged, txtOther2.TextChanged, txtEmail.TextChanged, txtWebSite.TextChanged
        '********************************************************************************
        '*  TextFieldsChanged - Sets flags and enables cmdSave                          *
        '********************************************************************************
        m_shoAddressChanged = 1
        cmdSave.Enabled = True
    End Sub

    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        '********************************************************************************
        '*  CmdClose_Click - Asks if user wants to save name before closing form        *
        '*      Deletes location reservation in OtherAddresses table                    *
        '********************************************************************************
        Dim strSQL As String
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult

        Dim Msg As String
        Dim Title As String
        Dim strName As String

        ' Before anything else, every lock this user holds in the current online database is
        ' released, not only the shown record. Single quotes in the values are doubled so they
        ' stay inside the SQL literals.
        strSQL = "UPDATE OtherAddresses SET WhoOpened = ''"
        strSQL = strSQL + " WHERE WhoOpened = '" + Replace(p_strUserID(p_shoDataBase), "'", "''") + "'"
        strSQL = strSQL + " AND OnlineID = '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "';"
        ' m_strErrorLine is filled with the source line number of this statement from a StackFrame
        ' built with file information, just before the write runs.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteOnline()
        ' The prompt name is "Last, First", or just the last name when the first is blank. For
        ' example "Smith" and "Ann" give "Smith, Ann".
        If m_shoAddressChanged = 1 Then
            strName = Trim(txtLastName.Text)
            If Trim(txtFirstName.Text) > "" Then strName = strName + ", "
            strName = strName + Trim(txtFirstName.Text)

            Msg = "Do you want to save changes to " + strName + "?"
            Style = vbYesNo
            Title = "Save Name?"
            Response = MsgBox(Msg, Style, Title)

            ' CheckOtherAddresses always runs before SaveRecord. Here, in CmdNew and in the
            ' double-click handler, the two are called in that order.
            If Response = vbYes Then
                CheckOtherAddresses()
                SaveRecord()
            End If
        End If

        ' Me.Close raises FormClosed, which decides which screen to show next.
        Me.Close()
    End Sub

    Private Sub CmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        '********************************************************************************
        '*  CmdDelete_Click - Deletes the selected name from DB and list; tags for sync *
        '********************************************************************************
        Dim strID As String
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult
        Dim Msg, Title, strName As String
        Dim strWhoOpened As String

        ' Deleting needs the delete permission for the current database.
        If p_shoOtherAddressesDelete(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to save this record!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If lstOtherNames.SelectedIndex > -1 Then
            strID = lstOtherNames.Text
            ' Each list item ends with "#" followed by the ID. The loop keeps cutting through the
            ' next "#" until none is left, so the ID is the text after the last "#". For example
            ' "Smith, Ann   #12#345" becomes "12#345" and then "345".
            Do
                strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
            Loop Until InStr(strID, "#") = 0
            strName = lstOtherNames.Text
            ' The name is the item text minus the ID and one character before it, trimmed.
            strName = Trim(Microsoft.VisualBasic.Left(strName, Len(strName) - Len(strID) - 1))
            Msg = "Do you want to delete " + strName + "?"
            ' vbDefaultButton2 makes No the default answer.
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "DELETE Name?"
            Response = MsgBox(Msg, Style, Title)
            If Response = vbNo Then Exit Sub
            ' Reads who holds the lock. When the ID has no row the routine exits without a
            ' message.
            m_strSQL = "SELECT WhoOpened FROM OtherAddresses"
            m_strSQL = m_strSQL + " WHERE IdNumber = '" + Replace(strID, "'", "''") + "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "';"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count <= 0 Then Exit Sub
            strWhoOpened = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
            ' A blank WhoOpened or the user's own lock allows the delete, while a lock held by
            ' another user stops it.
            If strWhoOpened > "" Then
                If strWhoOpened <> p_strUserID(p_shoDataBase) Then
                    MsgBox("This record is locked by: " + strWhoOpened + "   You will not be able to delete this record.", vbCritical)
                    Exit Sub
                End If
            End If
            '----------
            If txtIdNumber.Text = strID Then
                ClearFields()
                DisableFields()
            End If
            ' The list entry is removed by its text before the database writes.
            lstOtherNames.Items.Remove(lstOtherNames.Text)
            ' The row is deleted through WriteDataW, and then the same ID and online ID are marked
            ' NeedDelete = True through WriteData, in that order.
            m_strSQL = "DELETE FROM OtherAddresses WHERE IdNumber = '" + Replace(strID, "'", "''") + "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "';"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            WriteDataW()
            m_strSQL = "UPDATE OtherAddresses SET NeedDelete = True WHERE IdNumber = '" + Replace(strID, "'", "''") + "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "';"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            WriteData()
            cmdDelete.Enabled = False

            '==================================================================================
            '==  Tags all users for sync.
            ' 1. DELETE any existing unsynced records with this RecordID from DranoRenRI
            ' 2. LOOP FOR ALL users in this database
            '    INSERT record into DranoRenRI  (RecordID, OnlineID, WhoFor, WhichTable)
            '===================================================================================
            Dim strWhichTable, strWhere3 As String
            Dim shoShow As Short
            strWhichTable = "OtherAddresses"
            '----------------
            ' 1. DELETE existing unsynced records from DranoRenRI
            strWhere3 = strID

            'Delete any previous unsynced records with this RecordID
            m_strSQL = "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL + " WHERE RecordID = '" + Replace(strWhere3, "'", "''") + "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "'"
            m_strSQL = m_strSQL + " AND WhichTable = '" + strWhichTable + "'"
            m_strSQL = m_strSQL + " AND (Tagged = '' OR Tagged IS NULL);"
            '----------------
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            WriteData()
            '----------------
            ' 2. LOOP ALL users
            For shoShow = 1 To p_shoOnlineUsers(p_shoDataBase)
                'INSERT records into DranoRenRI for all users
                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                ' One DranoRenRI row is inserted for each user index from 1 to p_shoOnlineUsers
                ' for this database. A count of zero inserts nothing.
                m_strSQL = m_strSQL + ") VALUES ("
                m_strSQL = m_strSQL + "'" + Replace(strWhere3, "'", "''") + "'"
                m_strSQL = m_strSQL + ", '" + Replace(p_strOnlineID(p_shoDataBase), "'", "''") + "'"
                m_strSQL = m_strSQL + ", '" + Replace(p_strOnlineUsers(p_shoDataBase, shoShow), "'", "''") + "'"
                m_strSQL = m_strSQL + ", '" + strWhichTable + "'"
                m_strSQL = m_strSQL + ");"
                '----------------
                m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                WriteData()
                '----------------
            Next shoShow
            '==================================================================================
        End If
    End Sub

    Private Sub CmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        '********************************************************************************
        '*  CmdNew_Click - Asks if user wants to save name before calling NewRecord()   *
        '********************************************************************************
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult
        Dim Msg, Title, strName As String

        ' Starting a new record needs the add permission. m_shoCanSave is set to 1 and cmdNew
        ' stays disabled until a save re-enables it.
        If p_shoOtherAddressesAdd(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to save this record!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        m_shoCanSave = 1
        cmdNew.Enabled = False
        ' The change flag is cleared and Save disabled before asking, so a No answer discards the
        ' pending changes.
        If m_shoAddressChanged = 1 Then
            m_shoAddressChanged = 0
            cmdSave.Enabled = False
            strName = Trim(txtLastName.Text)
            If Trim(txtFirstName.Text) > "" Then strName = strName + ", "
            strName = strName + Trim(txtFirstName.Text)

            Msg = "Do you want to save changes to " + strName + "?"
            Style = vbYesNo
            Title = "Save Name?"
            Response = MsgBox(Msg, Style, Title)
            If Response = vbYes Then
                CheckOtherAddresses()
                SaveRecord()
                m_shoIDFieldsChanged = 0
                PopulateNameList()
                cmdNew.Enabled = True
                lstOtherNames.Enabled = True
                lstLetters.Enabled = True
                m_shoIsNew = 0
            End If
        End If
        ' Whatever the answer, the form enters new-record mode, which overrides the m_shoIsNew = 0
        ' set in the save branch. The fields are cleared and enabled, unlocked, and focus moves to
        ' the last name.
        m_shoIsNew = 1
        ClearFields()
        EnableFields()
        m_shoIsLocked = 0
        txtLastName.Focus()
    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        '********************************************************************************
        '*  CmdSave_Click - Calls CheckOtherAddresses() then calls SaveRecord()         *
        '********************************************************************************

        If p_shoOtherAddressesEdit(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to save this record!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Trim(txtLastName.Text) > "" Then
            ' Both lists are disabled during the save so no other record can be picked mid-save.
            ' Afterwards the fields are cleared and disabled, the name list is rebuilt, and the
            ' lists are enabled again.
            lstOtherNames.Enabled = False
            lstLetters.Enabled = False
            CheckOtherAddresses()
            SaveRecord()
            ClearFields()
            DisableFields()
            m_shoIDFieldsChanged = 0
            PopulateNameList()
            cmdNew.Enabled = True
            lstOtherNames.Enabled = True
            lstLetters.Enabled = True
            m_shoIsNew = 0
        End If
    End Sub

    Private Sub LstOtherNames_Click(sender As Object, e As EventArgs) Handles lstOtherNames.Click
        '********************************************************************************
        '*  LstOtherNames_Click - Enables cmdDelete                                     *
        '********************************************************************************
        If lstOtherNames.SelectedIndex > -1 Then cmdDelete.Enabled = True
    End Sub

    Private Sub LstOtherNames_DoubleClick(sender As Object, e As EventArgs) Handles lstOtherNames.DoubleClick
        '********************************************************************************
        '*  LstOtherNames_DoubleClick() - Asks if user wants to save any changes before * 
        '*      populating fields with selected name from list.                          *
        '********************************************************************************
        Dim strID As String
        Dim Style As MsgBoxStyle
        Dim Response As MsgBoxResult
        Dim Msg As String
        Dim Title As String
        Dim strName As String

        ' The ID is taken from the item text the same way as in CmdDelete_Click.
        If lstOtherNames.SelectedIndex > -1 Then
            strID = lstOtherNames.Text
            Do
                strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
            Loop Until InStr(strID, "#") = 0
            ' The selection is cleared, and cmdDelete is disabled at the end, so a delete needs a
            ' fresh click on a name.
            lstOtherNames.SelectedIndex = -1
            ' Double-clicking the record already shown does nothing.
            If txtIdNumber.Text = strID Then Exit Sub
            ' Unsaved changes are offered for saving before the new record replaces them. A No
            ' answer discards them, because the flag is cleared first.
            If m_shoAddressChanged = 1 Then
                m_shoAddressChanged = 0
                cmdSave.Enabled = False
                strName = Trim(txtLastName.Text)
                If Trim(txtFirstName.Text) > "" Then strName = strName + ", "
                strName = strName + Trim(txtFirstName.Text)
                Msg = "Do you want to save changes to " + strName + "?"
                Style = vbYesNo + vbCritical
                Title = "Save Changes First?"
                Response = MsgBox(Msg, Style, Title)
                If Response = vbYes Then
                    lstOtherNames.Enabled = False
                    lstLetters.Enabled = False
                    CheckOtherAddresses()
                    SaveRecord()
                    m_shoIDFieldsChanged = 0
                    PopulateNameList()
                    cmdNew.Enabled = True
                    lstOtherNames.Enabled = True
                    lstLetters.Enabled = True
                    m_shoIsNew = 0
                End If
            End If
            ' The fields are cleared before the ID is set, and PopulateFields runs after
            ' txtIdNumber holds the new ID. This is the same order DoOnShow uses for the find
            ' screen.
            ClearFields()
            txtIdNumber.Text = strID
            EnableFields()
            PopulateFields()
        End If
        ' These two lines run even when nothing was selected, so Delete ends disabled and the form
        ' leaves new-record mode.
        cmdDelete.Enabled = False
        m_shoIsNew = 0
    End Sub

    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) Handles cmdClose.MouseLeave, cmdSave.MouseLeave, cmdNew.MouseLeave, cmdDelete.MouseLeave, cmdOpenLetter3.MouseLeave
        '********************************************************************************
        '*  CommandButtons_MouseLeave()- Changes cursor and BackColor                   *
        '********************************************************************************
        Cursor.Current = Cursors.Default
        ' The sender is used late-bound, so each handled button gets its own default back colour
        ' back.
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As Windows.Forms.MouseEventArgs) Handles cmdClose.MouseMove, cmdSave.MouseMove, cmdNew.MouseMove, cmdDelete.MouseMove, cmdOpenLetter3.MouseMove
        '********************************************************************************
        '*  CommandButtons_MouseMove()- Changes cursor and BackColor                    *
        '********************************************************************************
        Cursor.Current = Cursors.Hand
        ' Hovering a command button shows the hand cursor and the move colour, and MouseLeave
        ' restores both.
        Sender.backcolor = p_clrBackColorMove
    End Sub

    Private Sub LinkLabels_MouseLeave(Sender As Object, e As EventArgs) Handles LinkLabel3.MouseLeave, LinkLabel1.MouseLeave
        '********************************************************************************
        '*  LinkLabels_MouseLeave()- Changes cursor                                     *
        '********************************************************************************
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub LinkLabels_MouseMove(Sender As Object, e As Windows.Forms.MouseEventArgs) Handles LinkLabel3.MouseMove, LinkLabel1.MouseMove
        '********************************************************************************
        '*  LinkLabels_MouseMove()- Changes cursor                                      *
        '********************************************************************************
        Cursor.Current = Cursors.Hand
    End Sub

End Class
