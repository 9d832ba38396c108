' Drives the court and sheriff record form once a database has been chosen. DoOnShow fills the
' name list and the letter list, then closes the connections. The TextChanged handlers set
' m_shoAddressChanged, and Close, New and a double-click on a name check that flag to offer a save
' through CheckCourtSheriff and then SaveRecord. Each query is built into m_strSQL, m_strErrorLine
' is set to the current line, and the query is passed to ReadData, whose rows are read back from
' m_recSelect1 when m_strWhichRead is "1", or to one of the write methods. List items keep a
' hidden key after a "#", and the handlers recover it by cutting at the last "#".
Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    Private Sub DoOnShow()

        ' The name of the selected online database is appended to whatever the caption already
        ' holds.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        ' Close, Open Letter and New stay disabled while the lists load. DoEvents lets the
        ' disabled buttons and the wait cursor show before the slow reads start.
        Cursor.Current = Cursors.WaitCursor
        cmdClose.Enabled = False
        cmdOpenLetter3.Enabled = False
        cmdNew.Enabled = False
        Application.DoEvents()

        ' Coming from the find screen, txtIdNumber is set before PopulateFields, which is the same
        ' order LstCountyNames_DoubleClick uses to load a record.
        If p_strFromScreen = "find" Then
            txtIdNumber.Text = p_strFindIDNumber
            EnableFields()
            PopulateFields()
        End If

        PopulateNameList()

        Dim strSelect As String
        ' Only court/sheriff letters that are not flagged for deletion are read. Each must either
        ' have no company or belong to p_strCompanyID, and it must be in the selected online
        ' database.
        strSelect = "SELECT LetterName, LetterPath FROM NonScheduledLetters"
        strSelect &= " WHERE CourtSheriff = TRUE"
        strSelect &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSelect &= " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL OR PrivateCompanyID = '" & p_strCompanyID & "')"
        strSelect &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSelect
        ' GetFileLineNumber gives the number of this source line, which is stored for error
        ' reports. It gives 0 when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            Dim lngNumber As Long
            For lngNumber = 0 To m_recSelect1.Rows.Count - 1
                Dim strName As String
                strName = Trim(m_recSelect1.Rows(lngNumber).Item("LetterName").ToString)

                Dim strPath As String
                strPath = Trim(m_recSelect1.Rows(lngNumber).Item("LetterPath").ToString)

                ' The 100 spaces push the path out of sight in the list while keeping it in the
                ' item text. For example, "Notice" becomes "Notice", 100 spaces, "#C:\L\n.doc".
                strName += Space(100) & "#" & strPath

                lstLetters.Items.Add(strName)

            Next lngNumber
        End If

        ' The button colours are reset for all five buttons, but only Close, Open Letter and New
        ' are re-enabled. Save and Delete wait for an edit or a list click.
        Cursor.Current = Cursors.Default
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

        ' Every connection except m_ConnectionZ that is Open or Broken is closed once loading is
        ' done.
        CloseConnections()

    End Sub

    Private Sub FrmCourtSheriff_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' With m_shoCancel = 1 the menu is shown without clearing p_shoOpenfrmCourtSheriff or
        ' closing connections.
        If m_shoCancel = 1 Then
            FrmMenu.Show()
        Else
            p_shoOpenfrmCourtSheriff = 0
            ' Repeated calls do no harm, because CloseConnections only closes connections that are
            ' still Open or Broken.
            CloseConnections()
            If p_shoGarnisheesFrom1 = 1 Then
                CloseConnections()
                FrmAccount.Show()
            Else
                CloseConnections()
                FrmMenu.Show()
            End If
            ' The garnishee flag is reset after it picks the return form, so the next opening
            ' returns to the menu unless the flag is set again.
            p_shoGarnisheesFrom1 = 0
        End If
    End Sub

    Private Sub TxtState_Leave(sender As Object, e As EventArgs) Handles txtState.Leave

        txtState.Text = UCase(txtState.Text)

    End Sub

    Private Sub Fields_Leave(sender As Object, e As EventArgs) Handles txtListName.Leave, txtCounty.Leave, txtCourtType1.Leave, txtCourtType2.Leave, txtCourtType3.Leave, txtCourtOther1.Leave, txtCourtOther2.Leave, txtCourtName1.Leave, txtCourtName2.Leave, txtCourtAddress1.Leave, txtCourtAddress2.Leave, txtCourtCity.Leave, txtSheriffOther1.Leave, txtSheriffOther2.Leave, txtSheriffAddress1.Leave, txtSheriffAddress2.Leave, txtSheriffCity.Leave, txtSheriffName1.Leave, txtSheriffName2.Leave

        ' UpLow works on m_strSender in place. The text is lowercased before the call, and the
        ' result is written back. When that result differs from the old text, the TextChanged
        ' handlers mark the record as changed.
        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

    End Sub

    ''' <summary>
    ''' Only the two sheriff fields raise this handler, yet it also refreshes the court email link.
    ''' LinkLabel2 is therefore updated only when one of the sheriff fields is left.
    ''' </summary>
    Private Sub TxtFields_Leave(sender As Object, e As EventArgs) Handles txtSheriffWebSite.Leave, txtSheriffEmail.Leave

        If Trim(txtSheriffWebSite.Text) > "" Then
            LinkLabel3.Enabled = True
        Else
            LinkLabel3.Enabled = False
        End If

        If Trim(txtSheriffEmail.Text) > "" Then
            LinkLabel1.Enabled = True
        Else
            LinkLabel1.Enabled = False
        End If

        If Trim(txtCourtEmail.Text) > "" Then
            LinkLabel2.Enabled = True
        Else
            LinkLabel2.Enabled = False
        End If

    End Sub

    Private Sub TxtListName_textchanged(sender As Object, e As EventArgs) Handles txtListName.TextChanged

        ' Only the list name sets m_shoIDFieldsChanged. The other fields set just the address
        ' flag. The save paths reset the ID flag to 0.
        m_shoIDFieldsChanged = 1
        m_shoAddressChanged = 1
        cmdSave.Enabled = True
    End Sub

    Private Sub TextFieldsChanged(sender As Object, e As EventArgs) Handles txtPrefix.TextChanged, txtPostfix.TextChanged, txtCourtOther1.TextChanged, txtCourtOther2.TextChanged, txtCourtName1.TextChanged, txtCourtName2.TextChanged, txtCourtAddress1.TextChanged, txtCourtAddress2.TextChanged, txtCourtCity.TextChanged, txtState.TextChanged, txtCourtZip.TextChanged, txtDistrictNumber.TextChanged, txtCounty.TextChanged, txtCourtFax.TextChanged, txtCourtPhone1.TextChanged, txtCourtPhone2.TextChanged, txtSheriffName1.TextChanged, txtSheriffName2.TextChanged, txtSheriffAddress1.TextChanged, txtSheriffAddress2.TextChanged, txtSheriffCity.TextChanged, txtSheriffZip.TextChanged, txtSheriffFax.TextChanged, txtSheriffPhone1.TextChanged, txtSheriffPhone2.TextChanged, txtSheriffOther1.TextChanged, txtSheriffOther2.TextChanged, txtCourtEmail.TextChanged, txtSheriffEmail.TextChanged, txtSheriffWebSite.TextChanged, txtCourtType1.TextChanged, txtCourtType2.TextChanged, txtCourtType3.TextChanged, txtPrepayAmount.TextChanged

        m_shoAddressChanged = 1
        cmdSave.Enabled = True
    End Sub

    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String
        ' Every record this user has open in the current online database is unlocked by clearing
        ' WhoOpened. This happens before the save question, so it takes place whatever the answer.
        strSQL = "UPDATE Courts_Sheriffs SET WhoOpened = ''"
        strSQL += " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteOnline()

        ' The prompt names the record as list name plus state. "Adams County" and "OH" give "Adams
        ' County, OH", and a blank state leaves out the comma.
        If m_shoAddressChanged = 1 Then
            Dim strName As String
            strName = Trim(txtListName.Text)
            If Trim(txtState.Text) > "" Then
                strName &= ", "
            End If
            strName &= Trim(txtState.Text)

            Dim strMessage As String
            strMessage = "Do you want to save changes to " & strName & "?"
            Dim StrMessageBoxType As MsgBoxStyle
            StrMessageBoxType = MsgBoxStyle.YesNo
            Dim strMessageBoxTitle As String
            strMessageBoxTitle = "Save Name?"
            Dim StrDefault As MsgBoxResult
            StrDefault = MsgBox(strMessage, StrMessageBoxType, strMessageBoxTitle)
            ' CheckCourtSheriff always runs before SaveRecord. Answering No drops the changes, and
            ' the form closes either way.
            If StrDefault = vbYes Then
                CheckCourtSheriff()
                SaveRecord()
            End If
        End If

        Me.Close()

    End Sub

    Private Sub CmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        ' Permissions are kept per database in arrays indexed by p_shoDataBase, and 0 means the
        ' right is withheld.
        If p_shoCourtDelete(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to delete this record!", MsgBoxStyle.Critical)
        Else

            If lstCountyNames.SelectedIndex > -1 Then
                Dim strID As String
                strID = lstCountyNames.Text
                ' Each pass drops everything up to and including the first "#", so the loop leaves
                ' the text after the last "#". An item of "Adams, OH", spaces, "#123" gives "123".
                ' Text with no "#" comes through whole after one pass.
                Do
                    strID = Strings.Right(strID, Len(strID) - InStr(strID, "#"))
                Loop Until InStr(strID, "#") = 0
                Dim strName As String
                strName = lstCountyNames.Text
                ' The displayed name is the item text without the id and its "#". Trim then
                ' removes the padding spaces.
                strName = Trim(Strings.Left(strName, Len(strName) - Len(strID) - 1))

                Dim strMessage As String
                strMessage = "Do you want to delete " & strName & "?"
                Dim StrMessageBoxType As MsgBoxStyle
                ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
                StrMessageBoxType = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
                Dim strMessageBoxTitle As String
                strMessageBoxTitle = "DELETE Name?"
                Dim StrDefault As MsgBoxResult
                StrDefault = MsgBox(strMessage, StrMessageBoxType, strMessageBoxTitle)
                If StrDefault = vbNo Then
                    Exit Sub
                End If

                Dim strSelect As String
                strSelect = "SELECT WhoOpened FROM Courts_Sheriffs"
                strSelect &= " WHERE IdNumber = '" & strID & "'"
                strSelect &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSelect &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSelect
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadData()
                ' A non-empty WhoOpened belonging to another user blocks the delete. If no row is
                ' found, or the row is unlocked or locked by this user, the delete goes ahead.
                If m_recSelect1.Rows.Count > 0 Then
                    Dim strWho As String
                    strWho = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
                    If strWho > "" Then
                        If strWho <> p_strUserID(p_shoDataBase) Then
                            MsgBox("This record is locked by: " & strWho & "   You will not be able to delete this record.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If
                End If

                ' When the record being deleted is the one shown in the fields, the fields are
                ' cleared and disabled so it cannot be saved back.
                If txtIdNumber.Text = strID Then
                    ClearFields()
                    DisableFields()
                End If

                ' Remove by text removes the first item whose text matches the selected one.
                lstCountyNames.Items.Remove(lstCountyNames.Text)

                ' The hard delete goes through WriteDataW, and the NeedDelete flag that follows
                ' goes through WriteData. Both match the same IdNumber and OnlineID.
                strSelect = "DELETE FROM Courts_Sheriffs WHERE IdNumber = '" & strID & "'"
                strSelect &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSelect
                WriteDataW()

                strSelect = "UPDATE Courts_Sheriffs SET NeedDelete = True WHERE IdNumber = '" & strID & "'"
                strSelect &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSelect
                WriteData()

                Dim shoLoops As Short

                'add record to DranoRenRI for other users
                Dim strWhichTable As String
                strWhichTable = "Courts_Sheriffs"

                Dim strRecordID As String
                strRecordID = strID

                ' Untagged DranoRenRI rows for this record are cleared first. The loop then adds
                ' one row per online user, so each user gets a single pending entry, and tagged
                ' rows are kept.
                strSelect = "DELETE FROM DranoRenRI"
                strSelect &= " WHERE RecordID = '" & strRecordID & "'"
                strSelect &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSelect &= " AND WhichTable = '" & strWhichTable & "'"
                strSelect &= " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSelect
                WriteData()
                ' The user array starts at index 1. A user count of 0 inserts nothing.
                For shoLoops = 1 To p_shoOnlineUsers(p_shoDataBase)

                    strSelect = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSelect &= ") VALUES ("
                    strSelect &= "'" & strRecordID & "'"
                    strSelect &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSelect &= ", '" & p_strOnlineUsers(p_shoDataBase, shoLoops) & "'"
                    strSelect &= ", '" & strWhichTable & "'"
                    strSelect &= ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSelect
                    WriteData()

                Next

                ' Delete stays off until another name is clicked.
                cmdDelete.Enabled = False

            End If

        End If

    End Sub

    Private Sub CmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        If p_shoCourtAdd(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to add new records!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' New stays disabled unless the save below runs. It is re-enabled there or by a later
        ' Save.
        cmdNew.Enabled = False

        m_shoCanSave = 1
        If m_shoAddressChanged = 1 Then
            ' The flag is cleared and Save is disabled before the question, so answering No
            ' discards the edits.
            m_shoAddressChanged = 0
            cmdSave.Enabled = False
            Dim strName As String
            strName = Trim(txtListName.Text)
            If Trim(txtState.Text) > "" Then
                strName &= ", "
            End If
            strName &= Trim(txtState.Text)

            Dim strMessage As String
            strMessage = "Do you want to save changes to " & strName & "?"
            Dim StrMessageBoxType As MsgBoxStyle
            StrMessageBoxType = MsgBoxStyle.YesNo
            Dim strMessageBoxTitle As String
            strMessageBoxTitle = "Save Name?"
            Dim StrDefault As MsgBoxResult
            StrDefault = MsgBox(strMessage, StrMessageBoxType, strMessageBoxTitle)
            If StrDefault = vbYes Then
                CheckCourtSheriff()
                SaveRecord()
                m_shoIDFieldsChanged = 0
                PopulateNameList()
                cmdNew.Enabled = True
                lstCountyNames.Enabled = True
                lstLetters.Enabled = True
                m_shoIsNew = 0
            End If
        End If

        ' m_shoIsNew ends as 1 on every path, including after the save branch set it to 0.
        m_shoIsNew = 1

        ClearFields()
        EnableFields()
        ' A new record has no lock, so the lock flag is cleared.
        m_shoIsLocked = 0
        txtListName.Focus()

    End Sub

    Private Sub CmdOpenLetter3_Click(sender As Object, e As EventArgs) Handles cmdOpenLetter3.Click

        Cursor.Current = Cursors.WaitCursor

        ' RePopCompanyInfo runs only on the first Open Letter click for this form instance.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If

        Try
            ' Process.Start opens the path in lblPathName with the program the shell associates
            ' with it.
            System.Diagnostics.Process.Start(lblPathName.Text)
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If p_shoCourtEdit(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to save records!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' An empty list name is built from county and state. "Adams" and "OH" give "Adams, OH",
        ' and both blank gives "". With only one of them, such as "Adams, ", the name is still
        ' saved.
        If Trim(txtListName.Text) = "" Then
            txtListName.Text = Trim(txtCounty.Text) & ", " & Trim(txtState.Text)
            If Trim(txtCounty.Text) = "" And Trim(txtState.Text) = "" Then
                txtListName.Text = ""
            End If
        End If

        If Trim(txtListName.Text) > "" Then
            ' Both lists are disabled during the save so that clicks cannot reach a half-saved
            ' record. Afterwards the fields are cleared and disabled, and the name list is
            ' reloaded.
            lstCountyNames.Enabled = False
            lstLetters.Enabled = False
            CheckCourtSheriff()
            SaveRecord()
            ClearFields()
            DisableFields()
            m_shoIDFieldsChanged = 0
            PopulateNameList()
            cmdNew.Enabled = True
            lstCountyNames.Enabled = True
            lstLetters.Enabled = True
            m_shoIsNew = 0
        End If

    End Sub

    Private Sub LstCountyNames_Click(sender As Object, e As EventArgs) Handles lstCountyNames.Click

        If lstCountyNames.SelectedIndex > -1 Then
            ' A single click only enables Delete. The double-click handler disables it again.
            cmdDelete.Enabled = True
        End If

    End Sub

    Private Sub LstCountyNames_DoubleClick(sender As Object, e As EventArgs) Handles lstCountyNames.DoubleClick

        If lstCountyNames.SelectedIndex > -1 Then
            'get id
            Dim strID As String
            strID = lstCountyNames.Text
            Do
                strID = Strings.Right(strID, Len(strID) - InStr(strID, "#"))
            Loop Until InStr(strID, "#") = 0
            ' The selection is cleared at once, so Delete cannot act on this item until it is
            ' clicked again.
            lstCountyNames.SelectedIndex = -1

            'see if selected name
            If txtIdNumber.Text = strID Then
                Exit Sub
            End If

            'get name to save for check
            Dim strName As String
            ' Here the save prompt uses the list name alone, without the state that Close and New
            ' add.
            strName = Trim(txtListName.Text)

            'save current name
            If m_shoAddressChanged = 1 Then
                m_shoAddressChanged = 0
                cmdSave.Enabled = False
                Dim strMessage As String
                strMessage = "Do you want to save changes to " & strName & "?"
                Dim StrMessageBoxType As MsgBoxStyle
                StrMessageBoxType = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
                Dim strMessageBoxTitle As String
                strMessageBoxTitle = "Save Changes First?"
                Dim StrDefault As MsgBoxResult
                StrDefault = MsgBox(strMessage, StrMessageBoxType, strMessageBoxTitle)
                If StrDefault = vbYes Then
                    Cursor.Current = Cursors.WaitCursor
                    lstCountyNames.Enabled = False
                    lstLetters.Enabled = False
                    CheckCourtSheriff()
                    SaveRecord()
                    m_shoIDFieldsChanged = 0
                    PopulateNameList()
                    cmdNew.Enabled = True
                    lstCountyNames.Enabled = True
                    lstLetters.Enabled = True
                    m_shoIsNew = 0
                End If
            End If

            ' The fields are cleared before txtIdNumber is set, so PopulateFields starts from an
            ' empty form.
            Cursor.Current = Cursors.WaitCursor
            ClearFields()
            txtIdNumber.Text = strID
            EnableFields()
            PopulateFields()
        End If

        cmdDelete.Enabled = False
        m_shoIsNew = 0
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LstLetters_Click(sender As Object, e As EventArgs) Handles lstLetters.Click

        ' Click and double-click both go through ClickLetterCombo.
        ClickLetterCombo()

    End Sub
    Private Sub LstLetters_DoubleClick(sender As Object, e As EventArgs) Handles lstLetters.DoubleClick

        ClickLetterCombo()

    End Sub

    ''' <summary>
    ''' Sender is an Object, so BackColor is resolved at run time through late binding.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdClose.MouseLeave, cmdNew.MouseLeave, cmdDelete.MouseLeave, cmdSave.MouseLeave, cmdOpenLetter3.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdClose.MouseMove, cmdNew.MouseMove, cmdDelete.MouseMove, cmdSave.MouseMove, cmdOpenLetter3.MouseMove
        ' Hovering shows a hand cursor and the move colour, and MouseLeave restores the default
        ' colour.
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    Private Sub LinkLabels_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles LinkLabel3.MouseLeave, LinkLabel2.MouseLeave, LinkLabel1.MouseLeave
        ' The link labels change only the cursor, because their colours are left to the LinkLabel
        ' itself.
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub LinkLabels_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel3.MouseMove, LinkLabel2.MouseMove, LinkLabel1.MouseMove
        Cursor.Current = Cursors.Hand
    End Sub

End Class
