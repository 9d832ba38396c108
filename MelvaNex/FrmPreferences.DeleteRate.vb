Imports System.Data.OleDb

Partial Public Class FrmPreferences
	Inherits System.Windows.Forms.Form

	Private Sub cmdDeleteRate_Click(sender As Object, e As EventArgs) Handles cmdDeleteRate.Click

		Dim lngJunk As Long = 0
		Dim shoTemp As Short = 0
		Dim strWhereDate As String
		Dim strTempDate As String
		Dim strEnteredDate As String
		Dim strNewAPR As String
		Dim strTitle As String
		Dim strMessage As String
		Dim udtButtonStyle As MsgBoxStyle
		Dim udtReturn As MsgBoxResult
		Dim strRecordID As String
		Dim strTableName As String
		Dim strInterestRate As String

		'***********************************************************
		'ALWAYS VERIFIED WITH SQL SERVER TABLES, BOTH ST AND ONLINE
		'***********************************************************

		'Show we have a menu option selected?
		If lstHistory.Text = "" Then Exit Sub

		' Each list row is fixed width: characters 1-15 hold the start date, 16-30 the entered
		' date, 31-45 the new APR, and the last 30 the state name.
		strInterestRate = lstHistory.Text

		strTitle = "Remove Interest Rate?"
		strMessage = "Do you want to remove " & strInterestRate & " from all accounts?"
		' DefaultButton2 makes No the default button, so pressing Enter leaves the rate in place.
		udtButtonStyle = MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
		'Ask them if they are sure they want to remove this interest rate from all accounts?
		udtReturn = MsgBox(strMessage, udtButtonStyle, strTitle)

		'Did they select the No option to removing this interest rate?
		If udtReturn = vbNo Then Exit Sub

		strEnteredDate = strInterestRate
		strEnteredDate = Microsoft.VisualBasic.Left(strEnteredDate, 15)
		strEnteredDate = Trim(strEnteredDate)

		strWhereDate = strInterestRate
		' Mid is 1-based, so Mid(s, 16, 15) takes characters 16 through 30; a row shorter than 16
		' characters gives an empty string here.
		strWhereDate = Mid(strWhereDate, 16, 15)
		strWhereDate = Trim(strWhereDate)

		strNewAPR = strInterestRate
		strNewAPR = Mid(strNewAPR, 31, 15)
		strNewAPR = Trim(strNewAPR)

		'The start date is written into date literals below
		If Not IsDate(strEnteredDate) Then Exit Sub

		'Double any apostrophes in the text values
		strEnteredDate = Replace(strEnteredDate, "'", "''")
		strWhereDate = Replace(strWhereDate, "'", "''")
		strNewAPR = Replace(strNewAPR, "'", "''")

		m_strStateName = strInterestRate
		' The state name must fill the last 30 characters of the row. In a 75-character row (45 +
		' 30) this is exactly the state column.
		m_strStateName = Microsoft.VisualBasic.Right(m_strStateName, 30)
		m_strStateName = Trim(m_strStateName)

		'Show the hourglass cursor
		Cursor.Current = Cursors.WaitCursor

		'Does the state name contain an apostrophy?
		Dim strTemp1 = m_strStateName
		' Doubles every apostrophe so the name fits inside a quoted SQL literal, e.g. X'Y becomes
		' X''Y. A name with no apostrophe is used unchanged.
		If InStr(strTemp1, "'") > 0 Then
			Dim i As Long
			Dim strChar As String
			Dim strBuild As String

			strBuild = ""
			For i = 1 To Len(strTemp1)
				strChar = Mid(strTemp1, i, 1)
				If strChar = "'" Then strBuild = strBuild & "'"
				strBuild = strBuild & strChar
			Next i
			strTemp1 = strBuild
		End If

		'********************************************************************
		'UPDATE THE ST 6/30/2021: NOTE NO SYNC ON THIS SQL SERVER CHANGE
		'********************************************************************

		'NOTE: At our firm there is no date in the fifth APR field
		Dim curTotalLastPayment As Decimal = 0
		' All five amounts stay zero, so every match below finds only entries that changed the
		' rate without posting any money.
		Dim curTotalLastRebate As Decimal = 0
		Dim curTotalLastRecoveryFees As Decimal = 0
		Dim curTotalLastCreditorFees As Decimal = 0
		Dim curTotalLastCourtCosts As Decimal = 0
		' Clears rate slot 2 only where it holds this exact change: same start date, APR, state
		' and OnlineID, change flag set and all amounts zero. TagState = TRUE marks the row so its
		' account is rebalanced at the end.
		m_strSQL = "UPDATE Payment1 SET TagState = TRUE, LastDate2 = Null, LastAPR2 = '0'"
		m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		m_strSQL = m_strSQL & ", LastChangeRate2 = FALSE WHERE"
		' When either flag is 1 the date goes in as a #...# literal, which is why IsDate must pass
		' first. Otherwise it is compared as a quoted string.
		If m_shoUseLO(p_shoDataBase) = 1 Then
			m_strSQL = m_strSQL & " LastDate2 = #" & strEnteredDate & "#"
		Else
			If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
				m_strSQL = m_strSQL & " LastDate2 = #" & strEnteredDate & "#"
			Else
				m_strSQL = m_strSQL & " LastDate2 = '" & strEnteredDate & "'"
			End If
		End If
		m_strSQL = m_strSQL & " AND LastPayment2 = " & curTotalLastPayment
		m_strSQL = m_strSQL & " AND LastRebate2 = " & curTotalLastRebate
		m_strSQL = m_strSQL & " AND LastRecoveryFees2 = " & curTotalLastRecoveryFees
		m_strSQL = m_strSQL & " AND LastCreditorFees2 = " & curTotalLastCreditorFees
		m_strSQL = m_strSQL & " AND LastCourtCosts2 = " & curTotalLastCourtCosts
		m_strSQL = m_strSQL & " AND LastAPR2 = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND LastChangeRate2 = TRUE"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		' Records this source line for error reporting. GetFileLineNumber gives 0 when no debug
		' symbols are present.
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Make sure our access SQL server connection is open
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()

		'********************************************************************
		' DO THE OTHER DATABASE TOO ST 6/30/2021
		'********************************************************************
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		' Runs only after m_ConnectionW has been reopened if it was closed or broken.
		WriteDataW()

		'********************************************************************
		'UPDATE THE ST 6/30/2021: NOTE NO SYNC ON THIS SQL SERVER CHANGE
		'********************************************************************

		'NOTE: At our firm there is no date in the fifth APR field
		m_strSQL = "UPDATE Payment1 SET TagState = TRUE, LastDate3 = Null, LastAPR3 = '0'"
		m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		m_strSQL = m_strSQL & ", LastChangeRate3 = FALSE WHERE"
		If m_shoUseLO(p_shoDataBase) = 1 Then
			m_strSQL = m_strSQL & " LastDate3 = #" & strEnteredDate & "#"
		Else
			If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
				m_strSQL = m_strSQL & " LastDate3 = #" & strEnteredDate & "#"
			Else
				m_strSQL = m_strSQL & " LastDate3 = '" & strEnteredDate & "'"
			End If
		End If
		m_strSQL = m_strSQL & " AND LastPayment3 = " & curTotalLastPayment
		m_strSQL = m_strSQL & " AND LastRebate3 = " & curTotalLastRebate
		m_strSQL = m_strSQL & " AND LastRecoveryFees3 = " & curTotalLastRecoveryFees
		m_strSQL = m_strSQL & " AND LastCreditorFees3 = " & curTotalLastCreditorFees
		m_strSQL = m_strSQL & " AND LastCourtCosts3 = " & curTotalLastCourtCosts
		m_strSQL = m_strSQL & " AND LastAPR3 = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND LastChangeRate3 = TRUE"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Make sure our access SQL server connection is open
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()

		'********************************************************************
		' DO THE OTHER DATABASE TOO ST 6/30/2021
		'********************************************************************
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteDataW()

		'********************************************************************
		'UPDATE THE ST 6/30/2021: NOTE NO SYNC ON THIS SQL SERVER CHANGE
		'********************************************************************

		'NOTE: At our firm there is no date in the fifth APR field
		m_strSQL = "UPDATE Payment1 SET TagState = TRUE, LastDate4 = Null, LastAPR4 = '0'"
		m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		m_strSQL = m_strSQL & ", LastChangeRate4 = FALSE WHERE"
		If m_shoUseLO(p_shoDataBase) = 1 Then
			m_strSQL = m_strSQL & " LastDate4 = #" & strEnteredDate & "#"
		Else
			If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
				m_strSQL = m_strSQL & " LastDate4 = #" & strEnteredDate & "#"
			Else
				m_strSQL = m_strSQL & " LastDate4 = '" & strEnteredDate & "'"
			End If
		End If
		m_strSQL = m_strSQL & " AND LastPayment4 = " & curTotalLastPayment
		m_strSQL = m_strSQL & " AND LastRebate4 = " & curTotalLastRebate
		m_strSQL = m_strSQL & " AND LastRecoveryFees4 = " & curTotalLastRecoveryFees
		m_strSQL = m_strSQL & " AND LastCreditorFees4 = " & curTotalLastCreditorFees
		m_strSQL = m_strSQL & " AND LastCourtCosts4 = " & curTotalLastCourtCosts
		m_strSQL = m_strSQL & " AND LastAPR4 = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND LastChangeRate4 = TRUE"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Make sure our access SQL server connection is open
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()

		'********************************************************************
		' DO THE OTHER DATABASE TOO ST 6/30/2021
		'********************************************************************
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteDataW()

		'********************************************************************
		'UPDATE THE ST 6/30/2021: NOTE NO SYNC ON THIS SQL SERVER CHANGE
		'********************************************************************

		'NOTE: At our firm there is no date in the fifth APR field
		m_strSQL = "UPDATE Payment1 SET TagState = TRUE, LastDate5 = Null, LastAPR5 = '0'"
		m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
		m_strSQL = m_strSQL & ", LastChangeRate5 = FALSE WHERE"
		If m_shoUseLO(p_shoDataBase) = 1 Then
			m_strSQL = m_strSQL & " LastDate5 = #" & strEnteredDate & "#"
		Else
			If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
				m_strSQL = m_strSQL & " LastDate5 = #" & strEnteredDate & "#"
			Else
				m_strSQL = m_strSQL & " LastDate5 = '" & strEnteredDate & "'"
			End If
		End If
		m_strSQL = m_strSQL & " AND LastPayment5 = " & curTotalLastPayment
		m_strSQL = m_strSQL & " AND LastRebate5 = " & curTotalLastRebate
		m_strSQL = m_strSQL & " AND LastRecoveryFees5 = " & curTotalLastRecoveryFees
		m_strSQL = m_strSQL & " AND LastCreditorFees5 = " & curTotalLastCreditorFees
		m_strSQL = m_strSQL & " AND LastCourtCosts5 = " & curTotalLastCourtCosts
		m_strSQL = m_strSQL & " AND LastAPR5 = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND LastChangeRate5 = TRUE"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Make sure our access SQL server connection is open
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()

		'********************************************************************
		' DO THE OTHER DATABASE TOO ST 6/30/2021
		'********************************************************************
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteDataW()

		'**********************************************
		'ALWAYS VERIFIED WITH SQL SERVER TABLES, BOTH ST AND ONLINE
		'**********************************************
		'Delete the jurisdiction and interest rate from the selected payment records.
		m_strSQL = "SELECT RecordID FROM Payment2"
		' PaymentDate is compared as a quoted string in every database mode, unlike the LastDate
		' columns above.
		m_strSQL = m_strSQL & " WHERE PaymentDate = '" & strEnteredDate & "'"
		m_strSQL = m_strSQL & " AND Payment = " & curTotalLastPayment
		m_strSQL = m_strSQL & " AND Rebate = " & curTotalLastRebate
		m_strSQL = m_strSQL & " AND Recovery_Fees = " & curTotalLastRecoveryFees
		m_strSQL = m_strSQL & " AND OJC_Fees = " & curTotalLastCreditorFees
		m_strSQL = m_strSQL & " AND Court_Costs = " & curTotalLastCourtCosts
		m_strSQL = m_strSQL & " AND APR = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND ChangeRate = TRUE"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		m_strWhichRead = "1"
		ReadData()
		' With no matching payments, no rows are flagged and no sync rows are queued, but the
		' history entry below is still deleted.
		If m_recSelect1.Rows.Count > 0 Then
			For shoTemp = 0 To m_recSelect1.Rows.Count - 1
				'List the RecordID of a current record so we can use the WriteDataW procedure to do the update.
				strRecordID = Replace(Trim(m_recSelect1.Rows(shoTemp)("RecordID").ToString), "'", "''")

				' The payment is flagged with NeedDelete rather than removed, so the row is still
				' there for the sync rows queued below.
				m_strSQL = "UPDATE Payment2 SET TagState = TRUE"
				m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
				m_strSQL = m_strSQL & ", NeedDelete = True"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
				WriteData()

				strTableName = "Payment2"
				' Clears this record's untagged pending Payment2 sync rows first, so the inserts
				' below do not add duplicates. Tagged rows are kept.
				m_strSQL = "DELETE FROM DranoRenRI"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & " AND WhichTable = '" & strTableName & "'"
				m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
				WriteData()

				' Queues one sync row per online user, indexed from 1. With zero users the body
				' never runs.
				For lngJunk = 1 To p_shoOnlineUsers(p_shoDataBase)
					m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					m_strSQL = m_strSQL & ") VALUES ("
					m_strSQL = m_strSQL & "'" & strRecordID & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
					m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, lngJunk), "'", "''") & "'"
					m_strSQL = m_strSQL & ", '" & strTableName & "'"
					m_strSQL = m_strSQL & ");"
					m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
					WriteData()
				Next
			Next shoTemp
		End If

		' The history row must match all four list values plus OnlineID; the entered date is used
		' only here.
		m_strSQL = "DELETE FROM StateAPRHistory WHERE"
		m_strSQL = m_strSQL & " EnteredDate = '" & strWhereDate & "'"
		m_strSQL = m_strSQL & " AND StartDate = '" & strEnteredDate & "'"
		m_strSQL = m_strSQL & " AND NewAPR = '" & strNewAPR & "'"
		m_strSQL = m_strSQL & " AND StateName = '" & strTemp1 & "'"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Did we delete one or more records from StateAPRHistory?
		If m_lngReturn > 0 Then
			'Delete any records from the DranoRenWipe table to avoid duplicates.
			m_strSQL = "DELETE FROM DranoRenWipe"
			m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
			m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
			m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
			WriteData()

			' Queues one wipe row per online user, after the untagged ones for this OnlineID were
			' removed above.
			For lngJunk = 1 To p_shoOnlineUsers(p_shoDataBase)
				m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
				m_strSQL = m_strSQL & ") VALUES ("
				m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, lngJunk), "'", "''") & "'"
				m_strSQL = m_strSQL & ");"
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
				WriteData()
			Next
		End If

		' UNION drops duplicate account numbers, and ORDER BY keeps equal numbers adjacent for the
		' loop below.
		m_strSQL = "SELECT DISTINCT AccountNumber FROM Payment1"
		m_strSQL = m_strSQL & " WHERE TagState = TRUE"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
		m_strSQL = m_strSQL & " UNION SELECT DISTINCT AccountNumber FROM Payment2"
		m_strSQL = m_strSQL & " WHERE TagState = TRUE"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
		m_strSQL = m_strSQL & " ORDER BY AccountNumber;"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		m_strWhichRead = "1"
		ReadData()

		' Must run after the account list is read. Clearing first would leave the list empty and
		' skip every rebalance.
		m_strSQL = "UPDATE Payment1 SET TagState = FALSE"
		m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
		WriteData()

		'Balance any accounts where tagged records were updated.
		If m_recSelect1.Rows.Count > 0 Then
			strTempDate = ""
			' strTempDate holds the previous account number here, not a date. An account is
			' balanced once even if it appeared twice in a row.
			For lngJunk = 0 To m_recSelect1.Rows.Count - 1
				' m_strAccountNumber is set before each UpdateBalance call.
				m_strAccountNumber = Trim(m_recSelect1.Rows(lngJunk)("AccountNumber").ToString)
				If strTempDate <> m_strAccountNumber Then
					UpdateBalance()
				End If
				strTempDate = m_strAccountNumber
			Next
		End If
		' Removes the list row only after all database steps have run.
		lstHistory.Items.RemoveAt(lstHistory.SelectedIndex)
		'Change the cursor back to the arrow
		Cursor.Current = Cursors.Default
	End Sub

End Class
