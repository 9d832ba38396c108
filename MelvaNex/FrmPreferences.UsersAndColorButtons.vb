' Handles the user-account, state-rate and color-choice buttons of the preferences form. Each
' database action builds SQL text by concatenation, stores it in m_strSQL with the current source
' line in m_strErrorLine, and then calls WriteOnline, WriteData or ReadData, so m_strSQL must be
' set before each call. Logging out, adding and saving users switch large groups of permission
' checkboxes and buttons together and then rebuild the user list with PopulateUsersList. Setting a
' rate tags the matching Payment1 rows, writes the new APR and a history row, reads the tagged
' accounts back and runs UpdateBalance for each. The color buttons copy the clicked button's color
' into shared defaults.
Partial Public Class FrmPreferences
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Logs the selected user out for the current OnlineID and releases that user's WhoOpened claim
	''' in six tables. With no list selection it does nothing.
	''' </summary>
	Private Sub cmdLogOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLogOut.Click
		Dim strUser As String
		Dim strSQL As String
		Dim stC As Long

		If Me.lstUsers.SelectedIndex > -1 Then
			strUser = Me.lstUsers.Text

			' Keeps only the text after the last "#" in the list entry. For example, "A#B#jdoe"
			' becomes "B#jdoe" and then "jdoe". With no "#", InStr returns 0 and Right keeps the
			' whole string, so the single guaranteed pass leaves it unchanged.
			Do
				strUser = Strings.Right(strUser, Len(strUser) - InStr(strUser, "#"))
			Loop While InStr(strUser, "#")

			' Doubles single quotes so the name fits inside a SQL string literal, so O'Neil
			' becomes O''Neil. The same escaped name is reused in all seven statements below.
			strUser = Replace(strUser, "'", "''")

			strSQL = "UPDATE Users SET LoggedIn = 'No'"
			strSQL = strSQL & " WHERE UserName = '" & strUser & "'"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
			' Records the line number of this statement in m_strErrorLine for error reporting.
			' StackFrame(True) yields 0 when no debug symbols are available.
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

			m_strSQL = strSQL
			WriteOnline()


			' The Select only picks the table prefix. The user name and OnlineID filter are
			' appended identically for all six tables.
			For stC = 1 To 6
				Select Case stC
					Case 1
						strSQL = "UPDATE Creditors SET WhoOpened = '' WHERE WhoOpened = '"
					Case 2
						strSQL = "UPDATE Debtors SET WhoOpened = '' WHERE WhoOpened = '"
					Case 3
						strSQL = "UPDATE Judgment SET WhoOpened = '' WHERE WhoOpened = '"
					Case 4
						strSQL = "UPDATE Courts_Sheriffs SET WhoOpened = '' WHERE WhoOpened = '"
					Case 5
						strSQL = "UPDATE Garnishees SET WhoOpened = '' WHERE WhoOpened = '"
					Case 6
						strSQL = "UPDATE OtherAddresses SET WhoOpened = '' WHERE WhoOpened = '"
				End Select

				strSQL = strSQL & strUser & "'"
				strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
				m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

				m_strSQL = strSQL
				WriteOnline()
			Next stC

			' The old selection no longer matches the rebuilt list, so the buttons that act on a
			' selected user and the permission tabs are disabled until lstUsers_Click runs again.
			Me.cmdDeleteUser.Enabled = False
			Me.cmdLogOut.Enabled = False
			Me.TabControl3.Enabled = False

			PopulateUsersList()
		End If
	End Sub


	''' <summary>
	''' Prepares the form for a new user. It first asks to save pending edits and then clears and
	''' enables every permission control. A p_shoPrefUsers value of 0 for the current database
	''' blocks this entirely.
	''' </summary>
	Private Sub cmdNewUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewUser.Click

		Dim StrResponse As String
		Dim mystyle As MsgBoxStyle
		Dim mytitle As String
		Dim myresult As MsgBoxResult
		Dim strUser As String


		If p_shoPrefUsers(p_shoDataBase) = 0 Then
			MsgBox("You do not have permission to add new users!", MsgBoxStyle.Information)

		Else

			Me.cmdNewUser.Enabled = False

			' Unsaved edits to the current user are offered for saving before ClearUserFields
			' wipes them. Answering No discards them.
			If m_shoUserChanged = 1 Then
				m_shoUserChanged = 0

				Me.cmdSaveUser.Enabled = False

				strUser = Trim(Me.txtUserName.Text)

				StrResponse = "Do you want to save changes to " & strUser & "?"
				mystyle = MsgBoxStyle.YesNo
				mytitle = "Save User?"
				myresult = MsgBox(StrResponse, mystyle, mytitle)

				If myresult = MsgBoxResult.Yes Then

					SaveUsers()
					m_shoUserChanged = 0

					PopulateUsersList()
					Me.cmdNewUser.Enabled = False

					Me.lstUsers.Enabled = True
				End If
			End If

			' Marks the form as editing a new user. cmdSaveUser_Click sets this back to 0 after a
			' save.
			m_shoUserIsNew = 1
			ClearUserFields()

			Me.txtUserName.Enabled = True
			Me.txtUserPassword.Enabled = True
			' The save button stays disabled here. Nothing in this handler enables it.
			Me.cmdSaveUser.Enabled = False

			Me.chkAdminGen.Enabled = True

			Me.chkCourtGen.Enabled = True
			Me.chkCourtAdd.Enabled = True
			Me.chkCourtDelete.Enabled = True
			Me.chkCourtEdit.Enabled = True

			Me.chkFindGen.Enabled = True
			Me.chkFindSelect.Enabled = True

			Me.chkGarnisheesGen.Enabled = True
			Me.chkGarnisheesAdd.Enabled = True
			Me.chkGarnisheesDelete.Enabled = True
			Me.chkGarnisheesEdit.Enabled = True

			Me.chkImportGen.Enabled = True

			Me.chkExportSearchesGen.Enabled = True

			Me.chkLicensingGen.Enabled = True

			Me.chkMaintenanceGen.Enabled = True
			Me.chkMaintenanceSelect.Enabled = True

			Me.chkSearchesGen.Enabled = True
			Me.chkSearchesSelect.Enabled = True

			Me.chkOtherAddressesGen.Enabled = True
			Me.chkOtherAddressesAdd.Enabled = True
			Me.chkOtherAddressesDelete.Enabled = True
			Me.chkOtherAddressesEdit.Enabled = True

			Me.chkOwedCreditorGen.Enabled = True
			Me.chkOwedCreditorShowNotice.Enabled = True

			Me.chkPhoneDialerGen.Enabled = True
			Me.chkPhoneDialerSelect.Enabled = True

			Me.chkQuickCollectGen.Enabled = True
			Me.chkQuickCollectSelect.Enabled = True

			Me.chkStatsGen.Enabled = True

			Me.chkToDoGen.Enabled = True
			Me.chkToDoSelect.Enabled = True

			Me.chkToDoContractsOut.Enabled = True
			Me.chkToDoExpiringAgree.Enabled = True
			Me.chkToDoExpiringSOL.Enabled = True
			Me.chkToDoGarnishments.Enabled = True
			Me.chkToDoLastDate.Enabled = True
			Me.chkToDoLatePayments.Enabled = True
			Me.chkToDoPossGarnishments.Enabled = True
			Me.chkToDoPrintLetters.Enabled = True
			Me.chkToDoReviews.Enabled = True
			Me.chkToDoReviewsFuture.Enabled = True
			Me.chkToDoVerifyLetters.Enabled = True

			Me.chkAccChangeStatus.Enabled = True
			Me.chkAccChangeAssign.Enabled = True
			Me.chkAccChangeJCPay.Enabled = True
			Me.chkAccChangeJCPer.Enabled = True

			Me.chkAccChangeJDPay.Enabled = True
			Me.chkAccDeleteAcc.Enabled = True
			Me.chkAccDeleteDocs.Enabled = True
			Me.chkAccEditNotes.Enabled = True
			Me.chkAccViewAllPay.Enabled = True
			Me.chkAccRemoveJD.Enabled = True
			Me.chkAccRestoreRecords.Enabled = True
			Me.chkAccViewJCInfo.Enabled = True
			Me.chkAccViewJCPay.Enabled = True
			Me.chkAccViewJDPay.Enabled = True
			Me.chkAccViewRestDocs.Enabled = True

			Me.chkPrefGen.Enabled = True
			Me.chkPrefUsers.Enabled = True

			Me.chkMenuAddAcc.Enabled = True
			Me.chkMenuFind.Enabled = True
			Me.chkMenuSeeAll.Enabled = True

			Me.TabControl3.Enabled = True

			' Reset after all the enabling so the setup itself does not count as a change. The
			' start name is emptied so no earlier user's name carries into the new entry.
			m_shoUserChanged = 0
			m_strStartName = String.Empty

			Me.txtUserName.Focus()
		End If
	End Sub


	''' <summary>
	''' Persists all preferences through SaveAll before closing the form.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSave.Click
		SaveAll()
		Me.Close()
	End Sub


	''' <summary>
	''' Applies a new APR and start date to the selected state's Payment1 rows, logs the change in
	''' StateAPRHistory and recalculates balances for the affected accounts. txtDate must hold text
	''' that CDate can parse, because it is converted below.
	''' </summary>
	Private Sub cmdSetRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetRate.Click
		Dim strSQL As String
		Dim lngC As Long
		Dim strOld As String
		Dim strNew As String
		Dim strChars As String
		Dim strTemp As String
		Dim shoF1 As Short
		Dim shoF2 As Short
		Dim shoF3 As Short
		Dim shoC As Short

		' All three inputs are required. A missing one returns silently, before the wait cursor is
		' set.
		If Me.txtNewAPR.Text = String.Empty Then Exit Sub
		If Me.txtDate.Text = String.Empty Then Exit Sub
		If Me.cboStateName.Text = String.Empty Then Exit Sub


		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

		m_strStateName = Me.cboStateName.Text

		strOld = m_strStateName
		' Doubles each single quote by hand, with the same effect as Replace. For example,
		' "O'Brien" becomes "O''Brien". strOld then serves as the state name in every SQL
		' statement below.
		If InStr(strOld, "'") > 0 Then
			strNew = ""

			For lngC = 1 To Len(strOld)
				strChars = Mid(strOld, lngC, 1)
				If strChars = "'" Then
					strNew = strNew & "'"
				End If
				strNew = strNew & strChars
			Next lngC

			strOld = strNew
		End If


		' Clears every tag for this OnlineID first, so that after the two updates below only the
		' rows they touched are tagged.
		strSQL = "UPDATE Payment1 SET TagState = FALSE"
		strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strSQL = strSQL
		WriteData()


		If Trim(Me.txtUserDefinedName1.Text) > "" Then
			If Me.rdoUDJ1.Checked Then shoF1 = 1
			If Me.rdoUDS1.Checked Then shoF1 = 1
		End If

		If Trim(Me.txtUserDefinedName2.Text) > "" Then
			If Me.rdoUDJ2.Checked Then shoF2 = 1
			If Me.rdoUDS2.Checked Then shoF2 = 1
		End If

		If Trim(Me.txtUserDefinedName3.Text) > "" Then
			If Me.rdoUDJ3.Checked Then shoF3 = 1
			If Me.rdoUDS3.Checked Then shoF3 = 1
		End If


		' First update, in UPDATE ... INNER JOIN form. It targets judgment or solicitation
		' accounts in this state that are unsatisfied (false or NULL) and have a non-empty account
		' number.
		strSQL = "UPDATE Payment1 INNER JOIN"
		strSQL = strSQL & " Judgment ON (Payment1.OnlineID = Judgment.OnlineID) AND"
		strSQL = strSQL & " (Payment1.AccountNumber = Judgment.AccountNumber)"

		' Uses the trimmed text, so text made only of spaces writes NULL instead of a date string.
		If Trim(Me.txtDate.Text) > String.Empty Then
			strSQL = strSQL & " SET Payment1.LastDate1 = '" & Replace(Trim(Me.txtDate.Text), "'", "''") & "',"
		Else
			strSQL = strSQL & " SET Payment1.LastDate1 = NULL,"
		End If

		strSQL = strSQL & " Payment1.LastAPR1 = '" & Replace(Trim(Me.txtNewAPR.Text), "'", "''") & "'"
		strSQL = strSQL & ", Payment1.LastChangeRate1 = TRUE, Payment1.TagState = TRUE"
		' RecordStamp is the current UTC time, converted to text with the default date formatting.
		strSQL = strSQL & ", Payment1.RecordStamp = '" & Now.ToUniversalTime & "'"
		strSQL = strSQL & " WHERE Payment1.StateName = '" & strOld & "'"
		strSQL = strSQL & " AND (Judgment.judgment = True"
		strSQL = strSQL & " OR Judgment.solicitation = True)"
		strSQL = strSQL & " AND (Judgment.satisfied = false OR Judgment.satisfied IS NULL)"
		strSQL = strSQL & " AND Judgment.AccountNumber > ''"
		strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strSQL = strSQL
		WriteData()


		' Second update, in UPDATE ... FROM ... JOIN form. It sets the same columns but selects by
		' AccountType J or C or a 'Contract Out-S' substatus. Rows matched by both updates simply
		' receive the same values twice.
		If Trim(Me.txtDate.Text) > String.Empty Then
			strSQL = "UPDATE Payment1 SET Payment1.LastDate1 = '" & Replace(Trim(Me.txtDate.Text), "'", "''") & "',"
		Else
			strSQL = "UPDATE Payment1 SET Payment1.LastDate1 = Null,"
		End If

		strSQL = strSQL & " Payment1.LastAPR1 = '" & Replace(Trim(Me.txtNewAPR.Text), "'", "''") & "'"
		strSQL = strSQL & ", Payment1.LastChangeRate1 = TRUE, Payment1.TagState = TRUE"
		strSQL = strSQL & ", Payment1.RecordStamp = '" & Now.ToUniversalTime & "'"
		strSQL = strSQL & " FROM Payment1 JOIN"
		strSQL = strSQL & " Judgment ON (Payment1.OnlineID = Judgment.OnlineID) AND"
		strSQL = strSQL & " (Payment1.AccountNumber = Judgment.AccountNumber)"
		strSQL = strSQL & " WHERE Payment1.StateName = '" & strOld & "'"
		strSQL = strSQL & " AND (Payment1.AccountType = 'J'"
		strSQL = strSQL & " OR Payment1.AccountType = 'C'"
		strSQL = strSQL & " OR Judgment.accountsubstatus = 'Contract Out-S')"
		strSQL = strSQL & " AND Judgment.AccountNumber > ''"
		strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strSQL = strSQL
		WriteData()


		' EnteredDate is today's date and StartDate is the parsed txtDate. The APR is stored as
		' the escaped text typed in.
		strSQL = "INSERT INTO StateAPRHistory (EnteredDate, StartDate, NewAPR, StateName, RecordStamp, OnlineID)"
		strSQL = strSQL & " VALUES ('" & Today & "', '" & CDate(Trim(Me.txtDate.Text)) & "',"
		strSQL = strSQL & " '" & Replace(Trim(Me.txtNewAPR.Text), "'", "''") & "', '" & strOld & "'"
		strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
		strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strSQL = strSQL
		WriteData()


		' Runs only when m_lngReturn, as left by the preceding WriteData call for the history
		' insert, is above zero.
		If m_lngReturn > 0 Then
			' Removes only the untagged DranoRenWipe rows for this OnlineID. Tagged rows are kept,
			' and then one new row is added per online user.
			strSQL = "DELETE FROM DranoRenWipe"
			strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
			strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

			m_strSQL = strSQL
			WriteData()


			' Adds one row per entry in p_strOnlineUsers for the current database, from index 1 to
			' p_shoOnlineUsers. A count of 0 inserts nothing.
			For shoC = 1 To p_shoOnlineUsers(p_shoDataBase)
				strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
				strSQL = strSQL & ") VALUES ("
				strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
				strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoC) & "'"
				strSQL = strSQL & ");"
				m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

				m_strSQL = strSQL
				WriteData()
			Next shoC
		End If


		' Reads back the accounts tagged by the two updates. m_strWhichRead "1" is paired with
		' reading the results from m_recSelect1 below.
		strSQL = "SELECT AccountNumber FROM Payment1"
		strSQL = strSQL & " WHERE TagState = TRUE"
		strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

		m_strSQL = strSQL
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strWhichRead = "1"
		ReadData()

		' Clears the tags again before recalculating, since the account list is already held in
		' m_recSelect1. The next run therefore starts with no rows tagged.
		strSQL = "UPDATE Payment1 SET TagState = FALSE"
		strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)

		m_strSQL = strSQL
		WriteData()


		If m_recSelect1.Rows.Count > 0 Then
			' UpdateBalance is called once per tagged account, with m_strAccountNumber set to that
			' account's trimmed number.
			For lngC = 0 To m_recSelect1.Rows.Count - 1
				m_strAccountNumber = Trim(m_recSelect1.Rows(CInt(lngC))("AccountNumber").ToString)
				UpdateBalance()
			Next lngC
		End If


		' Builds a fixed-width history line of start date, entered date and APR at 15 characters
		' each plus the state name at 30. Each value is padded with 15 or 30 spaces and then cut
		' with Left. For example, APR "7.5" becomes "7.5" followed by 12 spaces, and longer values
		' are truncated.
		strTemp = CDate(Trim(Me.txtDate.Text)) & Space(15)
		strTemp = Strings.Left(strTemp, 15)

		strNew = CDate(Today) & Space(15)
		strNew = Strings.Left(strNew, 15)


		strChars = Trim(Me.txtNewAPR.Text) & Space(15)
		strChars = Strings.Left(strChars, 15)


		' Uses the raw combo text, not the quote-doubled strOld, because this line is only
		' displayed.
		strOld = Me.cboStateName.Text & Space(30)
		strOld = Strings.Left(strOld, 30)

		strOld = strTemp & strNew & strChars & strOld
		Me.lstHistory.Items.Add(strOld)

		Me.txtNewAPR.Text = ""
		Me.txtDate.Text = ""

		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub


	''' <summary>
	''' Saves the user being edited through SaveUsers. It then locks the permission controls, clears
	''' the fields and reloads the user list.
	''' </summary>
	Private Sub cmdSaveUser_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveUser.Click
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

		' Reserved names are rejected after trimming and upper-casing, so " reset " matches
		' "RESET".
		If UCase(Trim(Me.txtUserName.Text)) = "GOMERISAGOODBOY" Or
			UCase(Trim(Me.txtUserName.Text)) = "RESET" Or
			UCase(Trim(Me.txtUserName.Text)) = "LOGOUT" Or
			UCase(Trim(Me.txtUserName.Text)) = "HOLDING C" Or
			UCase(Trim(Me.txtUserName.Text)) = "HOLDING J" Or
			UCase(Trim(Me.txtUserName.Text)) = "LIMBO" Or
			UCase(Trim(Me.txtUserName.Text)) = "CLOSED" Or
			UCase(Trim(Me.txtUserName.Text)) = "REMOVEPASS" Then

			MsgBox("Invalid User Name Selected!", MsgBoxStyle.Critical)

		Else

			' An empty or all-space name skips the save and only restores the cursor.
			If Trim(Me.txtUserName.Text) > String.Empty Then
				' Buttons across the form are disabled around the save and re-enabled afterwards.
				' cmdSave1, cmdDeleteUser and cmdLogOut are not re-enabled here. lstUsers_Click
				' re-enables delete and log-out when a user is selected.
				Me.lstUsers.Enabled = False
				Me.cmdDeleteUser.Enabled = False
				Me.cmdLogOut.Enabled = False
				Me.cmdNewUser.Enabled = False
				Me.cmdSaveUser.Enabled = False

				Me.cmdCloseIndy.Enabled = False
				Me.CmdSave.Enabled = False
				Me.cmdEnter.Enabled = False
				Me.cmdSave1.Enabled = False
				Me.cmdCreditorsWith.Enabled = False
				Me.cmdCreditorsWithOut.Enabled = False
				Me.CmdCancel.Enabled = False

				Me.cmdGoLetters.Enabled = False
				Me.cmdSaveGoLetters.Enabled = False

				Me.TabControl3.Enabled = False

				SaveUsers()

				Me.txtUserName.Enabled = False
				Me.txtUserPassword.Enabled = False


				Me.chkAdminGen.Enabled = False

				Me.chkCourtGen.Enabled = False
				Me.chkCourtAdd.Enabled = False
				Me.chkCourtDelete.Enabled = False
				Me.chkCourtEdit.Enabled = False

				Me.chkFindGen.Enabled = False
				Me.chkFindSelect.Enabled = False

				Me.chkGarnisheesGen.Enabled = False
				Me.chkGarnisheesAdd.Enabled = False
				Me.chkGarnisheesDelete.Enabled = False
				Me.chkGarnisheesEdit.Enabled = False

				Me.chkImportGen.Enabled = False

				Me.chkExportSearchesGen.Enabled = False

				Me.chkLicensingGen.Enabled = False

				Me.chkMaintenanceGen.Enabled = False
				Me.chkMaintenanceSelect.Enabled = False

				Me.chkSearchesGen.Enabled = False
				Me.chkSearchesSelect.Enabled = False

				Me.chkOtherAddressesGen.Enabled = False
				Me.chkOtherAddressesAdd.Enabled = False
				Me.chkOtherAddressesDelete.Enabled = False
				Me.chkOtherAddressesEdit.Enabled = False

				Me.chkOwedCreditorGen.Enabled = False
				Me.chkOwedCreditorShowNotice.Enabled = False

				Me.chkPhoneDialerGen.Enabled = False
				Me.chkPhoneDialerSelect.Enabled = False

				Me.chkQuickCollectGen.Enabled = False
				Me.chkQuickCollectSelect.Enabled = False

				Me.chkStatsGen.Enabled = False

				Me.chkToDoGen.Enabled = False
				Me.chkToDoSelect.Enabled = False

				Me.chkToDoContractsOut.Enabled = False
				Me.chkToDoExpiringAgree.Enabled = False
				Me.chkToDoExpiringSOL.Enabled = False
				Me.chkToDoGarnishments.Enabled = False
				Me.chkToDoLastDate.Enabled = False
				Me.chkToDoLatePayments.Enabled = False
				Me.chkToDoPossGarnishments.Enabled = False
				Me.chkToDoPrintLetters.Enabled = False
				Me.chkToDoReviews.Enabled = False
				Me.chkToDoReviewsFuture.Enabled = False
				Me.chkToDoVerifyLetters.Enabled = False

				Me.chkAccChangeStatus.Enabled = False
				Me.chkAccChangeAssign.Enabled = False
				Me.chkAccChangeJCPay.Enabled = False
				Me.chkAccChangeJCPer.Enabled = False
				Me.chkAccChangeJDPay.Enabled = False
				Me.chkAccDeleteAcc.Enabled = False
				Me.chkAccDeleteDocs.Enabled = False
				Me.chkAccEditNotes.Enabled = False
				Me.chkAccViewAllPay.Enabled = False
				Me.chkAccRemoveJD.Enabled = False
				Me.chkAccRestoreRecords.Enabled = False
				Me.chkAccViewJCInfo.Enabled = False
				Me.chkAccViewJCPay.Enabled = False
				Me.chkAccViewJDPay.Enabled = False
				Me.chkAccViewRestDocs.Enabled = False

				Me.chkPrefGen.Enabled = False
				Me.chkPrefUsers.Enabled = False

				Me.chkMenuAddAcc.Enabled = False
				Me.chkMenuFind.Enabled = False
				Me.chkMenuSeeAll.Enabled = False

				ClearUserFields()

				' Thread.Sleep waits p_shoTimer milliseconds on the UI thread before the list is
				' rebuilt.
				Threading.Thread.Sleep(p_shoTimer)
				PopulateUsersList()


				p_shoNeedAccountCount = 1

				Me.cmdNewUser.Enabled = True
				Me.lstUsers.Enabled = True
				Me.cmdSaveUser.Enabled = False

				Me.cmdCloseIndy.Enabled = True
				Me.CmdSave.Enabled = True
				Me.cmdEnter.Enabled = True

				Me.cmdCreditorsWith.Enabled = True
				Me.cmdCreditorsWithOut.Enabled = True
				Me.CmdCancel.Enabled = True

				Me.cmdGoLetters.Enabled = True
				Me.cmdSaveGoLetters.Enabled = True


				m_shoUserIsNew = 0
				m_shoUserChanged = 0
			End If

			System.Windows.Forms.Cursor.Current = Cursors.Default
		End If
	End Sub


	''' <summary>
	''' One handler serves all seven default-color buttons. It blanks every caption, marks the
	''' clicked button "Selected", stores its BackColor in p_clrBackColorDefault and applies it
	''' through SetCommandColors. Sender is accessed late-bound as Object.
	''' </summary>
	Private Sub ColorDefaultButtons_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault1.Click, cmdDefault2.Click, cmdDefault3.Click, cmdDefault4.Click, cmdDefault5.Click, cmdDefault6.Click, cmdDefault7.Click

		Me.cmdDefault1.Text = String.Empty
		Me.cmdDefault2.Text = String.Empty
		Me.cmdDefault3.Text = String.Empty
		Me.cmdDefault4.Text = String.Empty
		Me.cmdDefault5.Text = String.Empty
		Me.cmdDefault6.Text = String.Empty
		Me.cmdDefault7.Text = String.Empty


		p_clrBackColorDefault = Sender.BackColor
		Sender.text = "Selected"

		SetCommandColors()

	End Sub


	Private Sub ColorFontButtons_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdFont7.Click, cmdFont6.Click, cmdFont5.Click, cmdFont4.Click, cmdFont3.Click, cmdFont2.Click, cmdFont1.Click

		' Takes the clicked button's ForeColor, not its BackColor. Unlike the other groups,
		' captions are reset to "Color" instead of blanked.
		p_clrFontColorDefault = Sender.Forecolor

		Me.cmdFont1.Text = "Color"
		Me.cmdFont2.Text = "Color"
		Me.cmdFont3.Text = "Color"
		Me.cmdFont4.Text = "Color"
		Me.cmdFont5.Text = "Color"
		Me.cmdFont6.Text = "Color"
		Me.cmdFont7.Text = "Color"

		Sender.text = "Selected"


		SetCommandColors()
	End Sub


	''' <summary>
	''' Stores the clicked button's BackColor in p_clrBackColorMove. Unlike the other two color
	''' handlers, this one does not call SetCommandColors.
	''' </summary>
	Private Sub ColorMoveButtons_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor7.Click, cmdColor6.Click, cmdColor5.Click, cmdColor4.Click, cmdColor3.Click, cmdColor2.Click, cmdColor1.Click

		Me.cmdColor1.Text = String.Empty
		Me.cmdColor2.Text = String.Empty
		Me.cmdColor3.Text = String.Empty
		Me.cmdColor4.Text = String.Empty
		Me.cmdColor5.Text = String.Empty
		Me.cmdColor6.Text = String.Empty
		Me.cmdColor7.Text = String.Empty

		p_clrBackColorMove = Sender.backcolor
		Sender.text = "Selected"

	End Sub


	''' <summary>
	''' Double-clicking copies the chosen entry's text into the label. A double-click with no
	''' selection changes nothing.
	''' </summary>
	Private Sub lstAssignDeleted_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAssignDeleted.DoubleClick
		If Me.lstAssignDeleted.SelectedIndex > -1 Then
			Me.lblAssignDeleted.Text = Me.lstAssignDeleted.Text
		End If
	End Sub


	Private Sub lstAssignDefault_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAssignDefault.DoubleClick
		If Me.lstAssignDefault.SelectedIndex > -1 Then
			Me.lblAssignDefault.Text = Me.lstAssignDefault.Text
		End If
	End Sub


	''' <summary>
	''' Enables deletion for any selected user and enables log-out only when the entry text contains
	''' "LoggedIn: Yes". Both stay disabled for the current user's own entry, found by comparing the
	''' first 15 characters, trimmed and upper-cased, with m_strUserId. For example, "jdoe" padded
	''' to 15 characters gives "JDOE".
	''' </summary>
	Private Sub lstUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUsers.Click

		If Me.lstUsers.SelectedIndex > -1 Then
			Me.cmdDeleteUser.Enabled = True
			Me.cmdLogOut.Enabled = False

			If InStr(Me.lstUsers.Text, "LoggedIn: Yes") > 0 Then
				Me.cmdLogOut.Enabled = True
			End If

			If UCase(Trim(Microsoft.VisualBasic.Left(Me.lstUsers.Text, 15))) = m_strUserId Then
				Me.cmdDeleteUser.Enabled = False
				Me.cmdLogOut.Enabled = False
			End If
		End If
	End Sub
End Class
