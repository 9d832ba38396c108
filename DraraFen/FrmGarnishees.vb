' Maintains garnishee records in one of up to five online databases, limited to those the user may
' open. Load lists the permitted databases, Shown either picks the only one or shows Panel1 for a
' choice, and DoOnShow then fills the name and letter lists. Edits set m_shoAddressChanged, which
' makes Close, New and switching records offer to save through CheckGarnishees then SaveRecord,
' followed by a pause and a refresh of the name list. Delete checks the WhoOpened lock, removes
' and flags the row and rewrites DranoRenRI entries for every online user. Each SQL statement is
' built in m_strSQL, with SqlText doubling quotes and m_strErrorLine recording the source line
' first.
Partial Public Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As Label
    Friend WithEvents txtNotes As RichTextBox
    Friend WithEvents lstGarnishments As ListBox
    Friend WithEvents LinkLabel2 As LinkLabel

    ''' <summary>
    ''' Result table inspected right after each ReadData call; each read replaces what the previous
    ''' one left, so rows must be used before the next query.
    ''' </summary>
    Private m_recSelect1 As New DataTable
    ''' <summary>
    ''' Set to 1 by CreateNew and back to 0 after a save or a record load.
    ''' </summary>
    Private m_shoIsNew As Int16
    Private m_shoIsLocked As Int16
    ''' <summary>
    ''' Flag that edits are pending; any field change sets it to 1, and each save prompt clears it
    ''' before asking, so answering No discards the edits.
    ''' </summary>
    Private m_shoAddressChanged As Int16
    ''' <summary>
    ''' Set only when txtListName changes; after a save it selects the m_lngTimerMax pause instead
    ''' of m_lngTimerMin.
    ''' </summary>
    Private m_shoIDFieldsChanged As Int16
    ''' <summary>
    ''' Millisecond pauses passed to Thread.Sleep after a save, before the name list is reloaded.
    ''' </summary>
    Private m_lngTimerMin As Long
    Private m_lngTimerMax As Long
    Private m_strSQL As String
    ''' <summary>
    ''' Working text shared with UpLow: the Leave handlers put the lower-cased text here, call
    ''' UpLow, then copy the field back from it.
    ''' </summary>
    Private m_strSender As String
    Private m_shoCanSave As Int16
    ''' <summary>
    ''' Sized 0 to 5 but filled only at indexes 1 to 5, matching the five database slots.
    ''' </summary>
    Private m_shoUseLO(5) As Int16
    ''' <summary>
    ''' Holds the current source line number, taken from a StackFrame just before each data call.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' Set to "1" before every ReadData call in this form.
    ''' </summary>
    Private m_strWhichRead As String
    Private m_shoCancel As Int16
    Private m_shoSkipShutDown As Int16
    Private m_shoRePopDone As Int16
    Private m_shoTimerDelay As Int16

    Private Sub FrmGarnishees_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Clears the open flag and releases connections before deciding which screen to return to.
        p_shoOpenfrmGarnishees = 0
        CloseConnections()

        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        ' p_shoGarnisheesFrom1 records the caller: 1 returns to FrmAccount with its garnishee
        ' field emptied, 2 to FrmDebtor with its employer ID emptied, anything else to the menu.
        If p_shoGarnisheesFrom1 = 1 Then
            FrmAccount.txtGarnishee.Text = ""
            CloseConnections()
            FrmAccount.Show()
        ElseIf p_shoGarnisheesFrom1 = 2 Then
            FrmDebtor.txtEmployID.Text = ""
            CloseConnections()
            FrmDebtor.Show()
        Else
            CloseConnections()
            FrmMenu.Show()
        End If

    End Sub

    Private Sub FrmGarnishees_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Copies per-database settings for slots 1 to 5, then lists only databases that have an
        ' online ID and garnishee permission.
        p_shoOpenfrmGarnishees = 1
        SetResolution()
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        lstDB.Items.Clear()

        For shoCount As Int16 = 1 To 5
            m_shoUseLO(shoCount) = p_shoUseLO(shoCount)
        Next

        For shoCount As Int16 = 1 To 5
            If p_strOnlineID(shoCount) > "" And p_shoGarnisheesGen(shoCount) = 1 Then
                ' The slot number is appended after 200 spaces so it stays out of view; Shown
                ' reads it back as the item's last character, so an item "Main" plus spaces plus
                ' "3" selects database 3.
                lstDB.Items.Add(p_strOnlineName(shoCount) & Space(200) & Trim(CStr(shoCount)))
            End If
        Next

        ' With no permitted database the form closes during Load; p_shoDontCloseMain is set to 1
        ' before Close.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbExclamation + vbOKOnly)
            p_shoDontCloseMain = 1
            Close()
        End If

    End Sub

    Private Sub FrmGarnishees_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        WindowState = FormWindowState.Maximized
        Application.DoEvents()

        ' Only when opened from the menu is the database chosen here; when another screen opened
        ' the form, the current p_shoDataBase is kept.
        If p_shoGarnisheesFrom1 = 0 Then
            ' With more than one database, Panel1 is shown and DoOnShow is not called here, so the
            ' lists stay empty until a database is chosen.
            If lstDB.Items.Count > 1 Then
                Panel1.Visible = True
                Exit Sub
            Else
                p_shoDataBase = Val(Microsoft.VisualBasic.Right(CStr(lstDB.Items(0)), 1))
            End If
        End If

        DoOnShow()

    End Sub

    Private Sub DoOnShow()

        ' Appends the chosen database's name to the title; buttons stay disabled until the lists
        ' are loaded.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)
        cmdClose.Enabled = False
        cmdOpenLetter3.Enabled = False
        cmdNew.Enabled = False
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' When arriving from the find screen, the record whose ID was found is loaded straight
        ' away.
        If p_strFromScreen = "find" Then
            txtIdNumber.Text = p_strFindIDNumber
            EnableFields()
            PopulateFields()
        End If

        PopulateNameList()

        ' Letters for garnishees in this database, skipping rows flagged NeedDelete, and either
        ' shared with every company (empty or null PrivateCompanyID) or private to the current
        ' company.
        m_strSQL = "SELECT LetterName, LetterPath FROM NonScheduledLetters"
        m_strSQL = m_strSQL & " WHERE Garnishees = TRUE"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL OR PrivateCompanyID = '" & SqlText(p_strCompanyID) & "')"
        m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            Dim lngI As Long
            Dim strL1 As String
            Dim strL2 As String
            For lngI = 0 To m_recSelect1.Rows.Count - 1
                strL1 = Trim(m_recSelect1.Rows(lngI).Item("LetterName").ToString)
                strL2 = Trim(m_recSelect1.Rows(lngI).Item("LetterPath").ToString)
                ' Stored as name, 100 spaces, "#", path, so the path can later be split off at the
                ' "#".
                strL1 = strL1 & Space(100) & "#" & strL2
                lstLetters.Items.Add(strL1)
            Next
        End If

        CloseConnections()

        Cursor.Current = Cursors.Default
        ' Restores the default button colours the hover handlers change, then re-enables the
        ' buttons disabled at the start.
        cmdClose.BackColor = p_clrBackColorDefault
        cmdOpenLetter3.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdNew.BackColor = p_clrBackColorDefault
        cmdDelete.BackColor = p_clrBackColorDefault
        cmdClose.ForeColor = p_clrFontColorDefault
        cmdOpenLetter3.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdNew.ForeColor = p_clrFontColorDefault
        cmdDelete.ForeColor = p_clrFontColorDefault
        cmdClose.Enabled = True
        cmdOpenLetter3.Enabled = True
        cmdNew.Enabled = True

    End Sub

    Private Sub Fields_Leave(sender As Object, e As EventArgs) Handles _
            txtContact.Leave,
            txtAddress1.Leave,
            txtFullName.Leave,
            txtListName.Leave

        ' Runs only when chkUpLow is ticked and the field holds more than spaces; UpLow reformats
        ' the lower-cased text held in m_strSender.
        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

    End Sub

    Private Sub TxtAddress2_Leave(sender As Object, e As EventArgs) Handles txtAddress2.Leave

        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            ' The second address line also goes through CheckState between UpLow and the
            ' write-back, all on the shared m_strSender.
            CheckState()
            sender.text = m_strSender
        End If

    End Sub

    ''' <summary>
    ''' A list-name change counts both as an ID change and as a general edit, and enables Save.
    ''' </summary>
    Private Sub IDFieldsChanged(sender As Object, e As EventArgs) Handles txtListName.TextChanged
        m_shoIDFieldsChanged = 1
        m_shoAddressChanged = 1
        cmdSave.Enabled = True
    End Sub

    Private Sub TextFieldsChanged(sender As Object, e As EventArgs) Handles _
        txtAddress1.TextChanged,
        txtAddress2.TextChanged,
        txtEmail.TextChanged,
        txtFax.TextChanged,
        txtCell.TextChanged,
        txtPhone1.TextChanged,
        txtPhone2.TextChanged,
        txtWebSite.TextChanged,
        txtContact.TextChanged,
        txtFullName.TextChanged,
        txtNotes.TextChanged,
        chkGroup6.CheckedChanged,
        chkGroup5.CheckedChanged,
        chkGroup4.CheckedChanged,
        chkGroup3.CheckedChanged,
        chkGroup2.CheckedChanged,
        chkGroup1.CheckedChanged,
        chkUpLow.CheckedChanged

        ' Any other field or checkbox change marks the record as edited and enables Save.
        m_shoAddressChanged = 1
        cmdSave.Enabled = True

    End Sub

    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        ' Releases every Garnishees lock this user holds in the current database, not only the
        ' record on screen, before any save prompt.
        Dim strS As String = "UPDATE Garnishees SET WhoOpened = ''"
        strS = strS & " WHERE WhoOpened = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"
        strS = strS & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strS
        WriteOnline()

        If m_shoAddressChanged = 1 Then
            Dim strField As String = Trim(txtListName.Text)
            Dim strS1 As String = "Do you want to save changes to " & strField & "?"
            Dim shoS2 As Integer = vbYesNo
            Dim strS3 As String = "Save Name?"
            Dim shoB As MsgBoxResult = MsgBox(strS1, shoS2, strS3)
            If shoB = vbYes Then
                CheckGarnishees()
                SaveRecord()
            End If
        End If

        ' Close raises FormClosed, which chooses the screen to return to.
        Close()

    End Sub

    Private Sub CmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        ' Per-database delete permission is checked before anything else.
        If p_shoGarnisheesDelete(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to delete this record!", vbCritical + vbOKOnly)
            Exit Sub
        End If

        If lstOtherNames.SelectedIndex > -1 Then

            Dim shoB As MsgBoxResult
            Dim strIDNumber As String
            strIDNumber = lstOtherNames.Text
            ' Strips the text up to each "#" in turn, keeping what follows the last one; "Acme Ltd
            ' #77" gives "77".
            Do While InStr(strIDNumber, "#") <> 0
                strIDNumber = Microsoft.VisualBasic.Right(strIDNumber, Len(strIDNumber) - InStr(strIDNumber, "#"))
            Loop
            Dim strField As String = lstOtherNames.Text
            ' Drops the "#" and ID from the end and trims; with "Acme  #77" (9 characters) and ID
            ' "77", Left keeps 9 - 2 - 1 = 6 characters, trimmed to "Acme".
            strField = Trim(Microsoft.VisualBasic.Left(strField, Len(strField) - Len(strIDNumber) - 1))
            Dim strS1 As String = "Do you want to delete " & strField & "?"
            ' vbDefaultButton2 makes No the default answer.
            Dim shoS2 As Integer = vbYesNo + vbCritical + vbDefaultButton2
            Dim strS3 As String = "DELETE Name?"
            shoB = MsgBox(strS1, shoS2, strS3)
            If shoB = vbNo Then Exit Sub

            Dim strTemp As String

            ' Before deleting, check whether current record is locked to this user
            m_strSQL = "SELECT WhoOpened FROM Garnishees"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & SqlText(strIDNumber) & "'"
            m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()
            ' Expects at least one matching row that is not marked for delete. An empty WhoOpened,
            ' or one equal to this user, allows the delete. With none, the record is already gone.
            If m_recSelect1.Rows.Count <= 0 Then Exit Sub
            strTemp = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
            If strTemp > "" Then
                If strTemp <> p_strUserID(p_shoDataBase) Then
                    MsgBox("This record is locked by: " & strTemp & "   You will not be able to delete this record.", vbCritical)
                    Exit Sub
                End If
            End If

            ' If the record being deleted is open in the form, the form is cleared and locked
            ' first.
            If txtIdNumber.Text = strIDNumber Then
                ClearFields()
                DisableFields()
            End If

            lstOtherNames.Items.Remove(lstOtherNames.Text)

            'mark for delete on actual record
            m_strSQL = "DELETE FROM Garnishees WHERE IdNumber = '" & SqlText(strIDNumber) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = m_strSQL
            WriteDataW()

            m_strSQL = "UPDATE Garnishees SET NeedDelete = True WHERE IdNumber = '" & SqlText(strIDNumber) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = m_strSQL
            WriteData()

            Dim shoX As Int16
            Dim strTR As String = "Garnishees"
            Dim strRI As String = strIDNumber
            ' Remove records with same RP User and RecordID from DranoRenRI that have no Tagged value
            m_strSQL = "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & SqlText(strRI) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            m_strSQL = m_strSQL & " AND WhichTable = '" & strTR & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()

            ' add all users to deleted record (so SP will be reset to 0 first time all users sync again)
            For shoX = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & SqlText(strRI) & "'"
                m_strSQL = m_strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                m_strSQL = m_strSQL & ", '" & SqlText(p_strOnlineUsers(p_shoDataBase, shoX)) & "'"
                m_strSQL = m_strSQL & ", '" & strTR & "'"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
            Next

            ' Nothing stays selected after the removal, so Delete is disabled until the list is
            ' clicked again.
            cmdDelete.Enabled = False

        End If

    End Sub

    Private Sub CmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        CreateNew()
    End Sub

    Private Sub CreateNew()

        ' Per-database add permission is checked before the current record is touched.
        If p_shoGarnisheesAdd(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to create new records!", vbCritical + vbOKOnly)
            Exit Sub
        End If

        cmdNew.Enabled = False
        m_shoCanSave = 1

        '* SAVE PREVIOUS RECORD?
        If m_shoAddressChanged = 1 Then
            ' The flag and Save button are reset before the question, so a No answer drops the
            ' pending edits.
            m_shoAddressChanged = 0
            cmdSave.Enabled = False
            Dim strField As String = Trim(txtListName.Text)
            Dim strS1 As String = "Do you want to save changes to " & strField & "?"
            Dim shoS2 As Integer = vbYesNo
            Dim strS3 As String = "Save Name?"
            Dim shoB As MsgBoxResult = MsgBox(strS1, shoS2, strS3)
            If shoB = vbYes Then
                CheckGarnishees()
                SaveRecord()
                If m_shoIDFieldsChanged = 0 Then
                    ' The pause is m_lngTimerMin milliseconds when only other fields changed,
                    ' m_lngTimerMax when the list name changed; the name list is then reloaded.
                    System.Threading.Thread.Sleep(m_lngTimerMin)
                End If
                If m_shoIDFieldsChanged = 1 Then
                    System.Threading.Thread.Sleep(m_lngTimerMax)
                End If
                m_shoIDFieldsChanged = 0
                PopulateNameList()
                cmdNew.Enabled = True
                lstOtherNames.Enabled = True
                lstLetters.Enabled = True
                m_shoIsNew = 0
            End If
        End If

        ' Whatever the save prompt did, the form ends in new-record mode with cleared fields,
        ' upper/lower formatting on and no lock.
        m_shoIsNew = 1

        Dim shoYesNo As Int16 = 1
        If shoYesNo = 1 Then ClearFields()
        chkUpLow.Checked = True
        EnableFields()
        m_shoIsLocked = 0
        txtListName.Focus()

    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' Saving needs edit permission for the current database.
        If p_shoGarnisheesEdit(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to save this record!", vbCritical + vbOKOnly)
            Exit Sub
        End If

        ' The list name is required; without it nothing is written and a message names the field.
        If Trim(txtListName.Text) > "" Then
            ' Both lists stay disabled while the save, pause and reload run, so no other record
            ' can be opened mid-save.
            lstOtherNames.Enabled = False
            lstLetters.Enabled = False
            CheckGarnishees()
            SaveRecord()
            ' After a save the form is cleared and disabled, so another record must be chosen or
            ' created next.
            ClearFields()
            DisableFields()
            If m_shoIDFieldsChanged = 0 Then
                System.Threading.Thread.Sleep(m_lngTimerMin)
            End If
            If m_shoIDFieldsChanged = 1 Then
                System.Threading.Thread.Sleep(m_lngTimerMax)
            End If
            m_shoIDFieldsChanged = 0
            PopulateNameList()
            cmdNew.Enabled = True
            lstOtherNames.Enabled = True
            lstLetters.Enabled = True
            m_shoIsNew = 0
        Else
            MsgBox("You need to fill in the field 'What this Garnishee is known by in list' in order to save!", vbCritical + vbOKOnly)
        End If

    End Sub

    Private Sub LstOtherNames_Click(sender As Object, e As EventArgs) Handles lstOtherNames.Click

        If lstOtherNames.SelectedIndex > -1 Then
            cmdDelete.Enabled = True
        End If

    End Sub

    Private Sub LstOtherNames_DoubleClick(sender As Object, e As EventArgs) Handles lstOtherNames.DoubleClick

        If lstOtherNames.SelectedIndex > -1 Then

            Dim strTemp As String = lstOtherNames.Text
            ' Same "#" split as in Delete, keeping the ID after the last "#".
            Do While InStr(strTemp, "#") <> 0
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop

            ' Deselects the row, so Delete needs a new single click.
            lstOtherNames.SelectedIndex = -1
            ' Double-clicking the record already shown returns here, skipping the reset of
            ' cmdDelete and m_shoIsNew below.
            If txtIdNumber.Text = strTemp Then Exit Sub

            '* SAVE PREVIOUS RECORD?
            If m_shoAddressChanged = 1 Then
                m_shoAddressChanged = 0
                cmdSave.Enabled = False
                Dim strField1 As String = Trim(txtListName.Text)
                Dim strS1 As String = "Do you want to save changes to " & strField1 & "?"
                ' The flag is cleared before asking, as in CreateNew, so a No here drops the
                ' edits.
                Dim shoS2 As Integer = vbYesNo + vbCritical
                Dim strS3 As String = "Save Changes First?"
                Dim shoB As MsgBoxResult = MsgBox(strS1, shoS2, strS3)
                If shoB = vbYes Then

                    Cursor.Current = Cursors.WaitCursor

                    lstOtherNames.Enabled = False
                    lstLetters.Enabled = False
                    CheckGarnishees()
                    SaveRecord()

                    If m_shoIDFieldsChanged = 0 Then
                        System.Threading.Thread.Sleep(m_lngTimerMin)
                    End If

                    If m_shoIDFieldsChanged = 1 Then
                        System.Threading.Thread.Sleep(m_lngTimerMax)
                    End If

                    m_shoIDFieldsChanged = 0
                    PopulateNameList()
                    cmdNew.Enabled = True
                    lstOtherNames.Enabled = True
                    lstLetters.Enabled = True
                    m_shoIsNew = 0
                End If
            End If

            Cursor.Current = Cursors.WaitCursor

            ClearFields()

            ' The chosen ID goes into txtIdNumber before PopulateFields, which loads the record
            ' with that ID.
            txtIdNumber.Text = strTemp

            EnableFields()
            PopulateFields()

        End If

        ' Runs even when nothing was selected, leaving Delete disabled.
        cmdDelete.Enabled = False
        m_shoIsNew = 0
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) _
        Handles cmdNew.MouseLeave,
        cmdSave.MouseLeave,
        cmdClose.MouseLeave,
        cmdDelete.MouseLeave,
        cmdOpenLetter3.MouseLeave

        Cursor.Current = Cursors.Default
        ' Sender is Object, so BackColor is set by late binding on whichever button raised the
        ' event.
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As MouseEventArgs) _
        Handles cmdNew.MouseMove,
        cmdSave.MouseMove,
        cmdClose.MouseMove,
        cmdDelete.MouseMove,
        cmdOpenLetter3.MouseMove

        Cursor.Current = Cursors.Hand
        ' Hover colour p_clrBackColorMove; MouseLeave sets it back to p_clrBackColorDefault.
        Sender.Backcolor = p_clrBackColorMove

    End Sub

    Private Sub LinkLabels_MouseLeave(Sender As Object, e As EventArgs) _
        Handles LinkLabel1.MouseLeave,
        LinkLabel3.MouseLeave

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LinkLabels_MouseMove(Sender As Object, e As MouseEventArgs) _
        Handles LinkLabel1.MouseMove,
        LinkLabel3.MouseMove

        Cursor.Current = Cursors.Hand

    End Sub

    Private Function SqlText(strValue As String) As String
        ' Doubles each single quote so the value can sit inside a quoted SQL literal; "O'Brien"
        ' becomes "O''Brien".
        Return Replace(strValue, "'", "''")
    End Function

End Class
