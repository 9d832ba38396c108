' Writes the letter editor's contents and the solicitation letter preferences to the database, and
' resets the form's button colours. SaveRecord and SaveSolicitations build SQL text by string
' concatenation. Before each parameterless WriteData or ReadData call they put the statement in
' m_strSQL and the current source line in m_strErrorLine. Both saves end the same way: untagged
' DranoRenRI rows for the saved record are deleted, then one fresh row is inserted for each online
' user of the current database. SaveRecord reads the form flags m_shoIsNew and m_shoIsRPT and
' clears them when it finishes.
Partial Public Class FrmLetters
	Inherits System.Windows.Forms.Form
#Region "Local Routines"
    ''' <summary>
    ''' Saves the letter being edited. A new letter first gets a key-only INSERT, and every letter,
    ''' new or old, then goes through the same UPDATE, so all column values are written in one
    ''' place.
    ''' </summary>
    Private Sub SaveRecord()

		' A blank or whitespace-only name aborts the save silently, before the cursor changes or
		' any flag is touched.
		If Trim(txtLetterName.Text) = "" Then
			Exit Sub
		End If

		' A letter that is not a report (m_shoIsRPT = 0) needs a chosen file in lblLetterPath;
		' otherwise nothing is saved.
		If lblLetterPath.Text = "" And m_shoIsRPT = 0 Then
			Exit Sub
		End If

		Cursor.Current = Cursors.WaitCursor

		Dim strSQL As String = Trim(txtLetterName.Text)
		Dim strTemp As String
		' Doubles every apostrophe by hand and writes the result back into the text box. For
		' example, O'Neil becomes O''Neil. This is why the UPDATE below embeds txtLetterName.Text
		' without its own Replace call.
		If InStr(strSQL, "'") > 0 Then
			strTemp = ""
			Dim lngI As Long
			Dim strChar As String
			For lngI = 1 To Len(strSQL)
				strChar = Mid(strSQL, CInt(lngI), 1)
				If strChar = "'" Then
					strTemp = strTemp & "'"
				End If
				strTemp = strTemp & strChar
			Next lngI
			txtLetterName.Text = strTemp
		End If

		' If none of the other four recipient boxes is ticked, Account is forced on, so at least
		' one of the five recipient flags is always stored as True.
		If chkCourtSheriff.Checked = False And chkOtherAddress.Checked = False And chkNone.Checked = False And chkGarnishees.Checked = False Then
			chkAccount.Checked = True
		End If

		' NewIDNumber leaves its result in m_strNewIDNumber. A fresh RecordID is only generated
		' when the field is blank, so an existing ID is kept across saves.
		If Trim(txtLetterRI.Text) = "" Then
			NewIDNumber()
			txtLetterRI.Text = m_strNewIDNumber
		End If

		' The INSERT creates only the key pair (RecordID, OnlineID). The UPDATE that follows must
		' match the same pair to fill in the rest of the row.
		If m_shoIsNew = 1 Then
			strSQL = "INSERT INTO NonScheduledLetters ("
			strSQL = strSQL & "RecordID, OnlineID"
			strSQL = strSQL & ") VALUES ("
			strSQL = strSQL & "'" & Replace(Trim(txtLetterRI.Text), "'", "''") & "',"
			strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'"
			strSQL = strSQL & ");"
			' Captures the line number of this statement from the stack frame with file info. It
			' yields 0 when no debug symbols are available.
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
			m_strSQL = strSQL
			WriteData()
		End If

		' PrivateCompanyID gets the company ID only when None is ticked. In every other case an
		' empty string is stored.
		Dim strCID As String = ""
		If chkNone.Checked = True Then
			strCID = p_strCompanyID
		End If

		strSQL = "UPDATE NonScheduledLetters SET"
		strSQL = strSQL & " LetterName = '" & Trim(txtLetterName.Text) & "'"
		' Report letters take their path from the editable txtLetterPath, while other letters take
		' it from the label filled by file selection.
		If m_shoIsRPT = 0 Then
			strSQL = strSQL & ", LetterPath = '" & Replace(Trim(lblLetterPath.Text), "'", "''") & "'"
		Else
			strSQL = strSQL & ", LetterPath = '" & Replace(Trim(txtLetterPath.Text), "'", "''") & "'"
		End If
		' A Boolean concatenated into a string becomes the text True or False, so these flags
		' reach the SQL as bare True/False literals.
		strSQL = strSQL & ", CourtSheriff = " & chkCourtSheriff.Checked
		strSQL = strSQL & ", OtherAddress = " & chkOtherAddress.Checked
		strSQL = strSQL & ", Garnishees = " & chkGarnishees.Checked
		strSQL = strSQL & ", Account = " & chkAccount.Checked
		strSQL = strSQL & ", None = " & chkNone.Checked
		' The UTC timestamp is turned to text with the current culture's date format before being
		' quoted into the statement.
		strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		strSQL = strSQL & ", PrivateCompanyID = '" & strCID & "'"
		' The WHERE clause matches on both OnlineID and RecordID, the same pair written by the
		' INSERT above.
		strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
		strSQL = strSQL & " AND RecordID = '" & Replace(Trim(txtLetterRI.Text), "'", "''") & "';"
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
		m_strSQL = strSQL
		WriteData()

		Dim strRID As String = Replace(Trim(txtLetterRI.Text), "'", "''")
		Dim strTable As String = "NonScheduledLetters"

		' Removes only untagged DranoRenRI rows for this letter. Rows whose Tagged column holds a
		' value are left in place.
		strSQL = "DELETE FROM DranoRenRI"
		strSQL = strSQL & " WHERE RecordID = '" & strRID & "'"
		strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
		strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
		strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
		m_strSQL = strSQL
		WriteData()

		Dim shoI As Short
		' Users are indexed from 1 to the count for the current database. A count of 0 skips the
		' loop, so no DranoRenRI rows are added.
		For shoI = 1 To p_shoOnlineUsers(p_shoDataBase)
			strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
			strSQL = strSQL & ") VALUES ("
			strSQL = strSQL & "'" & strRID & "'"
			strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
			strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoI) & "'"
			strSQL = strSQL & ", '" & strTable & "'"
			strSQL = strSQL & ");"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
			m_strSQL = strSQL
			WriteData()
		Next

		' Marks the form clean: it is no longer new, unchanged, and not a report. The save button
		' is disabled until another edit re-enables it.
		m_shoIsNew = 0
		m_shoLetterChanged = 0
		cmdLetterSave.Enabled = False
		m_shoIsRPT = 0
		Cursor.Current = Cursors.Default

	End Sub
	''' <summary>
	''' Writes all solicitation letter slots 2 to 11 in one UPDATE. Each slot has an activate flag,
	''' name, combo text, path, perforated and other-paper flags, copies and unscheduled flag.
	''' </summary>
	Private Sub SaveSolicitations()
		Cursor.Current = Cursors.WaitCursor
		Dim strSQL As String = "UPDATE PreferencesSolicitations SET"
		strSQL = strSQL & " ActivateLetter2_S = " & chkActivateS2.Checked
		strSQL = strSQL & ", ActivateLetter3_S = " & chkActivateS3.Checked
		strSQL = strSQL & ", ActivateLetter4_S = " & chkActivateS4.Checked
		strSQL = strSQL & ", ActivateLetter5_S = " & chkActivateS5.Checked
		strSQL = strSQL & ", ActivateLetter6_S = " & chkActivateS6.Checked
		strSQL = strSQL & ", ActivateLetter7_S = " & chkActivateS7.Checked
		strSQL = strSQL & ", ActivateLetter8_S = " & chkActivateS8.Checked
		strSQL = strSQL & ", ActivateLetter9_S = " & chkActivateS9.Checked
		strSQL = strSQL & ", ActivateLetter10_S = " & chkActivateS10.Checked
		strSQL = strSQL & ", ActivateLetter11_S = " & chkActivateS11.Checked

		' Only the names are trimmed. The combo, path and copies values below are stored as typed,
		' with apostrophes doubled.
		strSQL = strSQL & ", Letter2_S = '" & Replace(Trim(txtNameS2.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter3_S = '" & Replace(Trim(txtNameS3.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter4_S = '" & Replace(Trim(txtNameS4.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter5_S = '" & Replace(Trim(txtNameS5.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter6_S = '" & Replace(Trim(txtNameS6.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter7_S = '" & Replace(Trim(txtNameS7.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter8_S = '" & Replace(Trim(txtNameS8.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter9_S = '" & Replace(Trim(txtNameS9.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter10_S = '" & Replace(Trim(txtNameS10.Text), "'", "''") & "'"
		strSQL = strSQL & ", Letter11_S = '" & Replace(Trim(txtNameS11.Text), "'", "''") & "'"

		strSQL = strSQL & ", cboS2 = '" & Replace(cboS2.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS3 = '" & Replace(cboS3.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS4 = '" & Replace(cboS4.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS5 = '" & Replace(cboS5.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS6 = '" & Replace(cboS6.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS7 = '" & Replace(cboS7.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS8 = '" & Replace(cboS8.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS9 = '" & Replace(cboS9.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS10 = '" & Replace(cboS10.Text, "'", "''") & "'"
		strSQL = strSQL & ", cboS11 = '" & Replace(cboS11.Text, "'", "''") & "'"

		strSQL = strSQL & ", Path2_S = '" & Replace(txtPathS2.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path3_S = '" & Replace(txtPathS3.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path4_S = '" & Replace(txtPathS4.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path5_S = '" & Replace(txtPathS5.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path6_S = '" & Replace(txtPathS6.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path7_S = '" & Replace(txtPathS7.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path8_S = '" & Replace(txtPathS8.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path9_S = '" & Replace(txtPathS9.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path10_S = '" & Replace(txtPathS10.Text, "'", "''") & "'"
		strSQL = strSQL & ", Path11_S = '" & Replace(txtPathS11.Text, "'", "''") & "'"

		strSQL = strSQL & ", PerforatedS_2 = " & chkPerfS2.Checked
		strSQL = strSQL & ", PerforatedS_3 = " & chkPerfS3.Checked
		strSQL = strSQL & ", PerforatedS_4 = " & chkPerfS4.Checked
		strSQL = strSQL & ", PerforatedS_5 = " & chkPerfS5.Checked
		strSQL = strSQL & ", PerforatedS_6 = " & chkPerfS6.Checked
		strSQL = strSQL & ", PerforatedS_7 = " & chkPerfS7.Checked
		strSQL = strSQL & ", PerforatedS_8 = " & chkPerfS8.Checked
		strSQL = strSQL & ", PerforatedS_9 = " & chkPerfS9.Checked
		strSQL = strSQL & ", PerforatedS_10 = " & chkPerfS10.Checked
		strSQL = strSQL & ", PerforatedS_11 = " & chkPerfS11.Checked

		strSQL = strSQL & ", OtherPaperS_2 = " & chkOtherS2.Checked
		strSQL = strSQL & ", OtherPaperS_3 = " & chkOtherS3.Checked
		strSQL = strSQL & ", OtherPaperS_4 = " & chkOtherS4.Checked
		strSQL = strSQL & ", OtherPaperS_5 = " & chkOtherS5.Checked
		strSQL = strSQL & ", OtherPaperS_6 = " & chkOtherS6.Checked
		strSQL = strSQL & ", OtherPaperS_7 = " & chkOtherS7.Checked
		strSQL = strSQL & ", OtherPaperS_8 = " & chkOtherS8.Checked
		strSQL = strSQL & ", OtherPaperS_9 = " & chkOtherS9.Checked
		strSQL = strSQL & ", OtherPaperS_10 = " & chkOtherS10.Checked
		strSQL = strSQL & ", OtherPaperS_11 = " & chkOtherS11.Checked

		' Copies is quoted and stored as text, so a non-numeric entry is written unchanged.
		strSQL = strSQL & ", CopiesS2 = '" & Replace(txtCopiesS2.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS3 = '" & Replace(txtCopiesS3.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS4 = '" & Replace(txtCopiesS4.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS5 = '" & Replace(txtCopiesS5.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS6 = '" & Replace(txtCopiesS6.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS7 = '" & Replace(txtCopiesS7.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS8 = '" & Replace(txtCopiesS8.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS9 = '" & Replace(txtCopiesS9.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS10 = '" & Replace(txtCopiesS10.Text, "'", "''") & "'"
		strSQL = strSQL & ", CopiesS11 = '" & Replace(txtCopiesS11.Text, "'", "''") & "'"

		strSQL = strSQL & ", UnScheduledS_2 = " & chkScheduledS2.Checked
		strSQL = strSQL & ", UnScheduledS_3 = " & chkScheduledS3.Checked
		strSQL = strSQL & ", UnScheduledS_4 = " & chkScheduledS4.Checked
		strSQL = strSQL & ", UnScheduledS_5 = " & chkScheduledS5.Checked
		strSQL = strSQL & ", UnScheduledS_6 = " & chkScheduledS6.Checked
		strSQL = strSQL & ", UnScheduledS_7 = " & chkScheduledS7.Checked
		strSQL = strSQL & ", UnScheduledS_8 = " & chkScheduledS8.Checked
		strSQL = strSQL & ", UnScheduledS_9 = " & chkScheduledS9.Checked
		strSQL = strSQL & ", UnScheduledS_10 = " & chkScheduledS10.Checked
		strSQL = strSQL & ", UnScheduledS_11 = " & chkScheduledS11.Checked

		' The WHERE clause filters on OnlineID alone, so every PreferencesSolicitations row for
		' the current database receives these values.
		strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
		m_strSQL = strSQL
		WriteData()

		' Looks up the RecordID of the row just updated. DranoRenRI rows are keyed by RecordID,
		' which this form does not otherwise hold for solicitations.
		Dim strTable As String = "PreferencesSolicitations"
		strSQL = "SELECT RecordID FROM " & strTable
		strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strSQL = strSQL
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
		' m_strWhichRead = "RI" goes with the result being read back from m_recSelectRI below.
		m_strWhichRead = "RI"
		ReadData()

		Dim strRID As String = ""
		' With no matching row, strRID stays empty, and the delete and inserts below run with an
		' empty RecordID. When several rows match, the first one returned is used.
		If m_recSelectRI.Rows.Count > 0 Then
			strRID = Replace(Trim(m_recSelectRI.Rows(0)("RecordID").ToString()), "'", "''")
		End If
		' Same refresh as in SaveRecord: clear the untagged rows for this record, then add one row
		' per online user.
		strSQL = "DELETE FROM DranoRenRI"
		strSQL = strSQL & " WHERE RecordID = '" & strRID & "'"
		strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
		strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
		strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
		m_strSQL = strSQL
		WriteData()

		Dim shoI As Short
		For shoI = 1 To p_shoOnlineUsers(p_shoDataBase)
			strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
			strSQL = strSQL & ") VALUES ("
			strSQL = strSQL & "'" & strRID & "'"
			strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
			strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoI) & "'"
			strSQL = strSQL & ", '" & strTable & "'"
			strSQL = strSQL & ");"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
			m_strSQL = strSQL
			WriteData()
		Next
		Cursor.Current = Cursors.Default
	End Sub
	''' <summary>
	''' Resets every button on the form to the shared default back and fore colours. This covers 25
	''' C-browse and 25 J-browse buttons, the letter action buttons and the six client-watch
	''' buttons.
	''' </summary>
	Private Sub SetCommandColors()
		cmdCBrowse01.BackColor = p_clrBackColorDefault
		cmdCBrowse02.BackColor = p_clrBackColorDefault
		cmdCBrowse03.BackColor = p_clrBackColorDefault
		cmdCBrowse04.BackColor = p_clrBackColorDefault
		cmdCBrowse05.BackColor = p_clrBackColorDefault
		cmdCBrowse06.BackColor = p_clrBackColorDefault
		cmdCBrowse07.BackColor = p_clrBackColorDefault
		cmdCBrowse08.BackColor = p_clrBackColorDefault
		cmdCBrowse09.BackColor = p_clrBackColorDefault
		cmdCBrowse10.BackColor = p_clrBackColorDefault
		cmdCBrowse11.BackColor = p_clrBackColorDefault
		cmdCBrowse12.BackColor = p_clrBackColorDefault
		cmdCBrowse13.BackColor = p_clrBackColorDefault
		cmdCBrowse14.BackColor = p_clrBackColorDefault
		cmdCBrowse15.BackColor = p_clrBackColorDefault
		cmdCBrowse16.BackColor = p_clrBackColorDefault
		cmdCBrowse17.BackColor = p_clrBackColorDefault
		cmdCBrowse18.BackColor = p_clrBackColorDefault
		cmdCBrowse19.BackColor = p_clrBackColorDefault
		cmdCBrowse20.BackColor = p_clrBackColorDefault
		cmdCBrowse21.BackColor = p_clrBackColorDefault
		cmdCBrowse22.BackColor = p_clrBackColorDefault
		cmdCBrowse23.BackColor = p_clrBackColorDefault
		cmdCBrowse24.BackColor = p_clrBackColorDefault
		cmdCBrowse25.BackColor = p_clrBackColorDefault

		cmdJBrowse01.BackColor = p_clrBackColorDefault
		cmdJBrowse02.BackColor = p_clrBackColorDefault
		cmdJBrowse03.BackColor = p_clrBackColorDefault
		cmdJBrowse04.BackColor = p_clrBackColorDefault
		cmdJBrowse05.BackColor = p_clrBackColorDefault
		cmdJBrowse06.BackColor = p_clrBackColorDefault
		cmdJBrowse07.BackColor = p_clrBackColorDefault
		cmdJBrowse08.BackColor = p_clrBackColorDefault
		cmdJBrowse09.BackColor = p_clrBackColorDefault
		cmdJBrowse10.BackColor = p_clrBackColorDefault
		cmdJBrowse11.BackColor = p_clrBackColorDefault
		cmdJBrowse12.BackColor = p_clrBackColorDefault
		cmdJBrowse13.BackColor = p_clrBackColorDefault
		cmdJBrowse14.BackColor = p_clrBackColorDefault
		cmdJBrowse15.BackColor = p_clrBackColorDefault
		cmdJBrowse16.BackColor = p_clrBackColorDefault
		cmdJBrowse17.BackColor = p_clrBackColorDefault
		cmdJBrowse18.BackColor = p_clrBackColorDefault
		cmdJBrowse19.BackColor = p_clrBackColorDefault
		cmdJBrowse20.BackColor = p_clrBackColorDefault
		cmdJBrowse21.BackColor = p_clrBackColorDefault
		cmdJBrowse22.BackColor = p_clrBackColorDefault
		cmdJBrowse23.BackColor = p_clrBackColorDefault
		cmdJBrowse24.BackColor = p_clrBackColorDefault
		cmdJBrowse25.BackColor = p_clrBackColorDefault

		cmdLetterSave.BackColor = p_clrBackColorDefault
		cmdNew.BackColor = p_clrBackColorDefault
		cmdAdd.BackColor = p_clrBackColorDefault
		cmdSave.BackColor = p_clrBackColorDefault
		cmdCancel.BackColor = p_clrBackColorDefault
		cmdDelete.BackColor = p_clrBackColorDefault
		cmdNamePath.BackColor = p_clrBackColorDefault

		cmdClientWatchJ1.BackColor = p_clrBackColorDefault
		cmdClientWatchJ2.BackColor = p_clrBackColorDefault
		cmdClientWatchJ3.BackColor = p_clrBackColorDefault
		cmdClientWatchC1.BackColor = p_clrBackColorDefault
		cmdClientWatchC2.BackColor = p_clrBackColorDefault
		cmdClientWatchC3.BackColor = p_clrBackColorDefault

		' Fore colours are set in a second pass over the same buttons. A button added to the form
		' needs a line in both passes.
		cmdCBrowse01.ForeColor = p_clrFontColorDefault
		cmdCBrowse02.ForeColor = p_clrFontColorDefault
		cmdCBrowse03.ForeColor = p_clrFontColorDefault
		cmdCBrowse04.ForeColor = p_clrFontColorDefault
		cmdCBrowse05.ForeColor = p_clrFontColorDefault
		cmdCBrowse06.ForeColor = p_clrFontColorDefault
		cmdCBrowse07.ForeColor = p_clrFontColorDefault
		cmdCBrowse08.ForeColor = p_clrFontColorDefault
		cmdCBrowse09.ForeColor = p_clrFontColorDefault
		cmdCBrowse10.ForeColor = p_clrFontColorDefault
		cmdCBrowse11.ForeColor = p_clrFontColorDefault
		cmdCBrowse12.ForeColor = p_clrFontColorDefault
		cmdCBrowse13.ForeColor = p_clrFontColorDefault
		cmdCBrowse14.ForeColor = p_clrFontColorDefault
		cmdCBrowse15.ForeColor = p_clrFontColorDefault
		cmdCBrowse16.ForeColor = p_clrFontColorDefault
		cmdCBrowse17.ForeColor = p_clrFontColorDefault
		cmdCBrowse18.ForeColor = p_clrFontColorDefault
		cmdCBrowse19.ForeColor = p_clrFontColorDefault
		cmdCBrowse20.ForeColor = p_clrFontColorDefault
		cmdCBrowse21.ForeColor = p_clrFontColorDefault
		cmdCBrowse22.ForeColor = p_clrFontColorDefault
		cmdCBrowse23.ForeColor = p_clrFontColorDefault
		cmdCBrowse24.ForeColor = p_clrFontColorDefault
		cmdCBrowse25.ForeColor = p_clrFontColorDefault

		cmdJBrowse01.ForeColor = p_clrFontColorDefault
		cmdJBrowse02.ForeColor = p_clrFontColorDefault
		cmdJBrowse03.ForeColor = p_clrFontColorDefault
		cmdJBrowse04.ForeColor = p_clrFontColorDefault
		cmdJBrowse05.ForeColor = p_clrFontColorDefault
		cmdJBrowse06.ForeColor = p_clrFontColorDefault
		cmdJBrowse07.ForeColor = p_clrFontColorDefault
		cmdJBrowse08.ForeColor = p_clrFontColorDefault
		cmdJBrowse09.ForeColor = p_clrFontColorDefault
		cmdJBrowse10.ForeColor = p_clrFontColorDefault
		cmdJBrowse11.ForeColor = p_clrFontColorDefault
		cmdJBrowse12.ForeColor = p_clrFontColorDefault
		cmdJBrowse13.ForeColor = p_clrFontColorDefault
		cmdJBrowse14.ForeColor = p_clrFontColorDefault
		cmdJBrowse15.ForeColor = p_clrFontColorDefault
		cmdJBrowse16.ForeColor = p_clrFontColorDefault
		cmdJBrowse17.ForeColor = p_clrFontColorDefault
		cmdJBrowse18.ForeColor = p_clrFontColorDefault
		cmdJBrowse19.ForeColor = p_clrFontColorDefault
		cmdJBrowse20.ForeColor = p_clrFontColorDefault
		cmdJBrowse21.ForeColor = p_clrFontColorDefault
		cmdJBrowse22.ForeColor = p_clrFontColorDefault
		cmdJBrowse23.ForeColor = p_clrFontColorDefault
		cmdJBrowse24.ForeColor = p_clrFontColorDefault
		cmdJBrowse25.ForeColor = p_clrFontColorDefault

		cmdLetterSave.ForeColor = p_clrFontColorDefault
		cmdNew.ForeColor = p_clrFontColorDefault
		cmdAdd.ForeColor = p_clrFontColorDefault
		cmdSave.ForeColor = p_clrFontColorDefault
		cmdCancel.ForeColor = p_clrFontColorDefault
		cmdDelete.ForeColor = p_clrFontColorDefault
		cmdNamePath.ForeColor = p_clrFontColorDefault

		cmdClientWatchJ1.ForeColor = p_clrFontColorDefault
		cmdClientWatchJ2.ForeColor = p_clrFontColorDefault
		cmdClientWatchJ3.ForeColor = p_clrFontColorDefault
		cmdClientWatchC1.ForeColor = p_clrFontColorDefault
		cmdClientWatchC2.ForeColor = p_clrFontColorDefault
		cmdClientWatchC3.ForeColor = p_clrFontColorDefault

	End Sub
#End Region
End Class
