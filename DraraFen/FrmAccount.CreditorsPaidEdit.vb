Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class FrmAccount
	Inherits System.Windows.Forms.Form

	Private m_shoJCEdit As Short

	Private Sub CmdSaveCreditorsPaid_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdSaveCreditorsPaid.Click
		'***********************************************************************************************
		'*   This is where we save a new or edited creditor payment record into the CreditorsPaid      *
		'*   table.  We assume that all of our fields have been filled in and not accept any saves     *
		'*   until we have content in all of these fields.                                             *
		'***********************************************************************************************
		Dim strSQL As String
		Dim intI As Short
		Dim tmpRecordID As String
		Dim tmpNameSearch As String
		Dim strCPPayMemo As String
		Dim tmpString As String
		Dim strTestLetter As String
		Dim intJ As Short
		Dim tmpCPID As String = ""
		tmpRecordID = txtCreditorsPaidRecordID.Text
		'********************************************************************************************
		'*  Just to be safe, let's test that the record is still available for deposits even though  *
		'*  we test this in the lock/unlock code.                                                    *
		'********************************************************************************************
		If m_shoIsLockedJ = 1 Then 'Locks
			MsgBox("This record is locked by: " & m_strWhoOpenedJ & "   You will not be able to save any payments.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		If Trim(txtOJCDate.Text) = "" Then
			MsgBox("You need a payment date!", MsgBoxStyle.Information)
			txtOJCDate.Focus()
			Exit Sub
		End If
		If Trim(txtOJCPayment.Text) = "" OrElse Not IsNumeric(txtOJCPayment.Text) Then
			MsgBox("You need a payment amount!", MsgBoxStyle.Information)
			txtOJCPayment.Focus()
			Exit Sub
		End If
		If Trim(txtPaymentMemo.Text) = "" Then
			MsgBox("You need a payment discription!", MsgBoxStyle.Information)
			txtPaymentMemo.Focus()
			Exit Sub
		End If
		If Trim(cboCPPay.Text) = "" Then
			MsgBox("You need to select the creditor that you are paying!", MsgBoxStyle.Information)
			cboCPPay.Focus()
			Exit Sub
		End If
		'***************************************************************
		'*  Since running the command seems to choke on concatenating  *
		'*  the apostrophe, do a long-get-out-of-the-way way of        *
		'*  getting it fixed.                                          *
		'*                                                             *
		'*  Assume here that the first character is not a standalone   *
		'*  apostrophe.                                                *
		'***************************************************************
		strCPPayMemo = txtPaymentMemo.Text
		If InStr(strCPPayMemo, "'") > 0 Then
			tmpString = ""
			For intJ = 1 To Len(strCPPayMemo)
				strTestLetter = Mid(strCPPayMemo, intJ, 1)
				If strTestLetter = "'" Then
					tmpString = tmpString & "'"
				End If
				tmpString = tmpString & strTestLetter
			Next
			strCPPayMemo = tmpString
		End If
		'*****************   This gets the creditor ID for the payee to write to the Creditors Paid Table   *****************
		For intJ = 1 To m_shoCPCount    'These arrays were filled in the populate payment amounts to select paid
			If m_strCPCreditorName(intJ) = cboCPPay.Text Then
				tmpCPID = m_strCPCreditorID(intJ)
			End If
		Next intJ
		If Trim(txtC_CreditorsIDName1.Text) = Trim(cboCPPay.Text) And Trim(txtC_CreditorsIDName1.Text) > "" Then
			tmpCPID = txtCreditorID1.Text
		End If
		If Trim(tmpCPID) = "" Then

			MsgBox("You need to select the creditor that you are paying!", MsgBoxStyle.Information)
			cboCPPay.Focus()
			Exit Sub

		End If
		'*****************   end block that gets the CPID     *****************
		Call NewIDNumber() 'Get a new IDNumber - this for ANY database record with an ID value
		'**********************************************************************************************
		'*  we need to see if this is a new record or an update to an existing record.  Test for     *
		'*  the existing value of tmpRecordID (Called from the txtbox) If it is blank, then we know  *
		'*  that the value in the Textbox is empty and we don't have an id.                          *
		'**********************************************************************************************
		If tmpRecordID = "" Then
			strSQL = "INSERT INTO CreditorsPaid (AccountNumber, CreditorID, OnlineID, PaymentDate,"
			strSQL = strSQL & " PaymentAmount, RecordStamp, RecordID, PaymentMemo"
			strSQL = strSQL & ") VALUES ("
			strSQL = strSQL & "'" & lblAccountNumber.Text & "'"
			strSQL = strSQL & ", '" & tmpCPID & "'"
			strSQL = strSQL & ", '" & p_strOnlineID(p_shoDatabase) & "'"

			strSQL = strSQL & ", '" & Replace(txtOJCDate.Text, "'", "''") & "'"
			strSQL = strSQL & ", '" & CStr(CDec(txtOJCPayment.Text)) & "'"
			strSQL = strSQL & ", '" & CStr(Now.ToUniversalTime) & "'"
			strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
			strSQL = strSQL & ", '" & strCPPayMemo & "'"
			strSQL = strSQL & ");"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strSQL = strSQL
			Call WriteData()
			tmpRecordID = m_strNewIDNumber
		Else
			strSQL = "UPDATE CreditorsPaid SET CreditorID = '" & tmpCPID & "'"
			strSQL = strSQL & ", PaymentDate = '" & Replace(txtOJCDate.Text, "'", "''") & "'"
			strSQL = strSQL & ", PaymentAmount = '" & CStr(CDec(txtOJCPayment.Text)) & "'"
			strSQL = strSQL & ", PaymentMemo = '" & strCPPayMemo & "'"
			strSQL = strSQL & ", RecordStamp = '" & CStr(Now.ToUniversalTime) & "'"
			'******************************************************************************************
			'*  Test to see if we have an interface record id (Jmd id record) show that we are only   *
			'*  going to update the old record taking care not to overwrite anything else in the      *
			'*  record.                                                                               *
			'******************************************************************************************
			strSQL = strSQL & " WHERE AccountNumber = '" & lblAccountNumber.Text & "'"
			strSQL = strSQL & " AND RecordID = '" & tmpRecordID & "'"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strSQL = strSQL
			Call WriteData()
		End If
		'*********************************************************************************************
		'*  Mark the records for downloading to other users by marking the DranoRenRI Table            *
		'*  (Drarafen Sync Required Interfaces) to send this record to all the users logged in   *
		'*  to that database except for the current user.  The interface process will pick up the    *
		'*  usernames and pass on the update signal for all interested parties to the downloader     *
		'*  for them to get the update.                                                              *
		'*********************************************************************************************
		tmpNameSearch = "CreditorsPaid"
		strSQL = "DELETE FROM DranoRenRI"
		strSQL = strSQL & " WHERE RecordID = '" & tmpRecordID & "'"
		strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "'"
		strSQL = strSQL & " AND WhichTable = '" & tmpNameSearch & "'"
		strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
		m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
		m_strSQL = strSQL
		Call WriteData()
		For intI = 1 To p_shoOnlineUsers(p_shoDatabase)
			strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
			strSQL = strSQL & ") VALUES ("
			strSQL = strSQL & "'" & tmpRecordID & "'"
			strSQL = strSQL & ", '" & p_strOnlineID(p_shoDatabase) & "'"
			strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDatabase, intI) & "'"
			strSQL = strSQL & ", '" & tmpNameSearch & "'"
			strSQL = strSQL & ");"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strSQL = strSQL
			Call WriteData()
		Next intI
		Call PopulateCreditorsPaid()
		Call UpdatePayments()
		Call PopulateCreditor2()
	End Sub

	Private Sub LstOtherCreditors_Click(eventSender As Object, eventArgs As EventArgs) Handles lstOtherCreditors.Click
		If lstOtherCreditors.SelectedIndex > -1 Then
			cmdRemoveOtherCreditors.Enabled = True
			cmdEditOtherCreditors.Enabled = True
		End If
	End Sub

	Private Sub CmdClear_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdClearOtherCreditors.Click
		Call ClearOtherCreditorFields()
	End Sub

	Private Sub ClearOtherCreditorFields()
		txtPrincipalPerC2.Text = ""
		txtOJCFeesPerC2.Text = ""
		txtCostsPerC2.Text = ""
		lblCreditor2Name.Text = ""
		txtCreditor2ID.Text = ""
		cmdSaveOtherCreditors.Enabled = True
		cmdEditOtherCreditors.Enabled = False
		cmdRemoveOtherCreditors.Enabled = False
	End Sub

	Private Sub CmdRemoveCreditorsPaid_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdRemoveCreditorsPaid.Click
		'************************************************************************************************
		'*  Basically, we only record the removal by year and by creditor of a paid debt, therefore,    *
		'*  we don't have to pay attention to what is in the payment itself.  We will thus update for  *
		'*  all the users all the time using a syncronization method.  At most, there will be 10 or    *
		'*  so users at a time using the program, so there will be a lot of records on this table      *
		'*  but they will be small.  We will need to delete unwanted records periodically when they    *
		'*  are safe to delete.  This table is called DranoRenRI (Recover Pro Sync Required Interfaces)  *
		'*  In those records, there will be the recordid of this record, Which User needs this record  *
		'*  And the needs flag - it will be set to 1 to start with when the record is created and no   *
		'*  sooner.  As it will be segregated by database, and updaters will be able to update this    *
		'*  we will always be working with a variable length table which need only to hold those       *
		'*  records that need to be updated.  When updated or onsite, the records will be deleted.     *
		'************************************************************************************************
		Dim strCPRecordID As String
		Dim intI As Short
		Dim strSQL As String
		Dim tmpNameSearch As String
		strCPRecordID = lstCreditorsPaid.Text
		Do
			strCPRecordID = VB.Right(strCPRecordID, Len(strCPRecordID) - InStr(strCPRecordID, "#"))
		Loop Until InStr(strCPRecordID, "#") = 0
		Dim message As String = "Are you sure you want to remove the following payment?" & Trim(VB.Left(lstCreditorsPaid.Text, Len(lstCreditorsPaid.Text) - Len(strCPRecordID) - 1))
		Dim caption As String = "Delete Payment?"
		Dim buttons As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
		Dim response As MsgBoxResult = MsgBox(message, buttons, caption)
		If response = MsgBoxResult.No Then
			cmdEditCreditorsPaid.Enabled = False
			cmdRemoveCreditorsPaid.Enabled = False
			txtOJCDate.Text = ""
			txtOJCPayment.Text = ""
			txtPaymentMemo.Text = ""
			cboCPPay.Text = ""
			txtCreditorsPaidRecordID.Text = ""
			Exit Sub
		Else
			tmpNameSearch = "CreditorsPaid"
			strSQL = "UPDATE " & tmpNameSearch & " SET NeedDelete = True"
			strSQL = strSQL & ", RecordStamp = '" & CStr(Now.ToUniversalTime) & "'"
			strSQL = strSQL & " WHERE RecordID = '" & strCPRecordID & "'"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strSQL = strSQL
			Call WriteData()
			'**************************************************************************************************
			'*  This block will test to see if the record has been "tagged".  If the record is tagged, then we *
			'*  have not updated that user yet and we should not delete the sync records for that tagged       *
			'*  onuser.  We only delete those records that are not tagged, clean up after ourselves and do not*
			'*  keep extra records that we do not need on the db.                                             *
			'**************************************************************************************************
			strSQL = "DELETE FROM DranoRenRI"
			strSQL = strSQL & " WHERE RecordID = '" & strCPRecordID & "'"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "'"
			strSQL = strSQL & " AND WhichTable = '" & tmpNameSearch & "'"
			strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strSQL = strSQL
			Call WriteData()
			For intI = 1 To p_shoOnlineUsers(p_shoDatabase)
				strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
				strSQL = strSQL & ") VALUES ("
				strSQL = strSQL & "'" & strCPRecordID & "'"
				strSQL = strSQL & ", '" & p_strOnlineID(p_shoDatabase) & "'"
				strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDatabase, intI) & "'"
				strSQL = strSQL & ", '" & tmpNameSearch & "'"
				strSQL = strSQL & ");"
				m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
				m_strSQL = strSQL
				Call WriteData()
			Next intI
		End If
		Call PopulateCreditorsPaid()
		Call UpdatePayments()
		Call PopulateCreditor2()
	End Sub

	Private Sub CmdEditCreditorsPaid_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdEditCreditorsPaid.Click
		'************************************************************************************************
		'*  When an agent wants to edit an existing record, the cmdEditCreditorsPaid becomes available. *
		'*  When they do this, this editBut will come into play and fill in the fields that will fill   *
		'*  the fields in the Creditor Paid frame at the bottom of the page.  This frame can then be   *
		'*  edited and then resaved at use agent's discretion.                                         *
		'************************************************************************************************
		Dim strSQL As String
		Dim tmpRecordID As String
		tmpRecordID = lstCreditorsPaid.Text
		Do
			tmpRecordID = VB.Right(tmpRecordID, Len(tmpRecordID) - InStr(tmpRecordID, "#"))
		Loop Until InStr(tmpRecordID, "#") = 0
		txtCreditorsPaidRecordID.Text = tmpRecordID
		'*****************************************************************************************
		'*  Just a test to make sure that we have something before we continue.                  *
		'*****************************************************************************************
		If Trim(tmpRecordID) = "" Then
			MsgBox("You have to select a payment to edit!")
			cmdEditCreditorsPaid.Enabled = False
			cmdRemoveCreditorsPaid.Enabled = False
			txtCreditorsPaidRecordID.Text = ""
		Else
			strSQL = "SELECT CreditorsPaid.* FROM CreditorsPaid WHERE"
			strSQL = strSQL & " AccountNumber = '" & m_strAccountNumber & "'"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "'"
			strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
			strSQL = strSQL & " AND RecordID = '" & tmpRecordID & "';"
			m_strSQL = strSQL
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strWhichRead = "OC"
			Call ReadData()
			If m_recSelectOC.Rows.Count > 0 Then
				Dim tmpCreditorID As String = Trim(m_recSelectOC.Rows(0).Item("CreditorID").ToString())
				Dim tmpPaymentAmount As String = Trim(m_recSelectOC.Rows(0).Item("PaymentAmount").ToString())
				Dim tmpPaymentMemo As String = Trim(m_recSelectOC.Rows(0).Item("PaymentMemo").ToString())
				Dim tmpPaymentDate As String
				Dim tmpCPDate As String = "1/1/2000"
				tmpPaymentDate = Trim(m_recSelectOC.Rows(0).Item("PaymentDate").ToString())
				If tmpPaymentDate > "" Then tmpCPDate = tmpPaymentDate
				'***************************************************************
				'*  Go find the creditor name that matches the creditor ID.    *
				'***************************************************************
				strSQL = "SELECT C_CreditorsIDName FROM Creditors WHERE"
				strSQL = strSQL & " IDNUMBER = '" & tmpCreditorID & "'"
				strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
				strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
				m_strSQL = strSQL
				m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
				m_strWhichRead = "C"
				Call ReadData()
				Dim tmpCreditorName As String = ""
				If m_recSelectC.Rows.Count > 0 Then
					tmpCreditorName = Trim(m_recSelectC.Rows(0).Item("C_CreditorsIDName").ToString())
				End If
				'*****************************************************************************
				'*  We have the record now pack all the data we can into the fields.         *
				'*****************************************************************************
				txtOJCDate.Text = CStr(CDate(tmpCPDate))
				txtOJCPayment.Text = tmpPaymentAmount
				txtPaymentMemo.Text = tmpPaymentMemo
				cboCPPay.Text = tmpCreditorName
			End If
			cmdEditCreditorsPaid.Enabled = False
		End If
	End Sub

	Private Sub LstCreditorsPaid_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles lstCreditorsPaid.SelectedIndexChanged
		cmdEditCreditorsPaid.Enabled = True
		cmdRemoveCreditorsPaid.Enabled = True
	End Sub

	Private Sub CmdClearCreditorsPaid_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdClearCreditorsPaid.Click
		txtOJCDate.Text = ""
		txtOJCPayment.Text = ""
		txtPaymentMemo.Text = ""
		cboCPPay.Text = ""
		txtCreditorsPaidRecordID.Text = ""
		cmdSaveCreditorsPaid.Enabled = True
		cmdEditCreditorsPaid.Enabled = False
		cmdRemoveCreditorsPaid.Enabled = False
	End Sub

	Private Sub CmdRemoveOtherCreditors_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdRemoveOtherCreditors.Click
		'************************************************************************************************
		'*  Basically, this is to remove the creditor from the list of creditors in this account        *
		'*  But to keep the record for our references.  We do this by setting the need delete flag.    *
		'************************************************************************************************
		Dim strSQL As String
		Dim intI As Short
		Dim tmpOtherCreditorRecordID As String = ""
		Dim strCreditorID As String
		strCreditorID = lstOtherCreditors.Text
		Do
			strCreditorID = VB.Right(strCreditorID, Len(strCreditorID) - InStr(strCreditorID, "#"))
		Loop Until InStr(strCreditorID, "#") = 0
		Dim message As String = "Are you sure you want to remove the following Creditor?" & Trim(VB.Left(lstOtherCreditors.Text, Len(lstOtherCreditors.Text) - Len(strCreditorID) - 1))
		Dim caption As String = "Remove Creditor?"
		Dim buttons As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
		Dim response As MsgBoxResult = MsgBox(message, buttons, caption)
		If response = MsgBoxResult.No Then
			cmdEditOtherCreditors.Enabled = False
			cmdRemoveOtherCreditors.Enabled = False
			txtPrincipalPerC2.Text = ""
			txtOJCFeesPerC2.Text = ""
			txtCostsPerC2.Text = ""
			lblCreditor2Name.Text = ""
			txtCreditor2ID.Text = ""
			Exit Sub
		Else
			'*****************************************************************************************
			'*         Need to get the RecordID of the other creditor record.                        *
			'*****************************************************************************************
			strSQL = "SELECT RecordID FROM OtherCreditors"
			strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
			strSQL = strSQL & " AND CreditorID = '" & strCreditorID & "'"
			strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
			m_strSQL = strSQL
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strWhichRead = "OC"
			Call ReadData()
			If m_recSelectOC.Rows.Count > 0 Then
				tmpOtherCreditorRecordID = Trim(m_recSelectOC.Rows(0).Item("RecordID").ToString())
			End If
			If tmpOtherCreditorRecordID > "" Then
				Dim tmpNameSearch As String = "OtherCreditors"
				strSQL = "UPDATE " & tmpNameSearch & " SET NeedDelete = True"
				strSQL = strSQL & ", RecordStamp = '" & CStr(Now.ToUniversalTime) & "'"
				strSQL = strSQL & " WHERE RecordID = '" & tmpOtherCreditorRecordID & "'"
				strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
				m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
				m_strSQL = strSQL
				Call WriteData()
				'**************************************************************************************************
				'*  This block will test to see if the record has been "tagged".  If the record is tagged, then we *
				'*  have not updated that user yet and we should not delete the sync records for that tagged       *
				'*  onuser.  We only delete those records that are not tagged, clean up after ourselves and do not*
				'*  keep extra records that we do not need on the db.                                             *
				'**************************************************************************************************
				strSQL = "DELETE FROM DranoRenRI"
				strSQL = strSQL & " WHERE RecordID = '" & tmpOtherCreditorRecordID & "'"
				strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "'"
				strSQL = strSQL & " AND WhichTable = '" & tmpNameSearch & "'"
				strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
				m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
				m_strSQL = strSQL
				Call WriteData()
				For intI = 1 To p_shoOnlineUsers(p_shoDatabase)
					strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					strSQL = strSQL & ") VALUES ("
					strSQL = strSQL & "'" & tmpOtherCreditorRecordID & "'"
					strSQL = strSQL & ", '" & p_strOnlineID(p_shoDatabase) & "'"
					strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDatabase, intI) & "'"
					strSQL = strSQL & ", '" & tmpNameSearch & "'"
					strSQL = strSQL & ");"
					m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
					m_strSQL = strSQL
					Call WriteData()
				Next intI
			End If
			Call ClearOtherCreditorFields()
			Call PopulateCreditorsPaid()
			Call UpdatePayments()
			Call PopulateCreditor2()
		End If
	End Sub

	Private Sub LstOtherCreditors_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles lstOtherCreditors.SelectedIndexChanged
		cmdEditOtherCreditors.Enabled = True
		cmdRemoveOtherCreditors.Enabled = True
	End Sub


	Private Sub CmdEditOtherCreditors_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdEditOtherCreditors.Click
		'************************************************************************************************
		'*  When an agent wants to edit an existing other creditor, the cmdEditOtherCreditors becomes   *
		'*  available.  When they do this, the percentage fields of the selected creditor are filled   *
		'*  in so that they can be edited and then resaved at the agent's discretion.                  *
		'************************************************************************************************
		Dim strSQL As String
		Dim strTemp As String
		Dim strPercentPrincipal As String = ""
		Dim strPercentFees As String = ""
		Dim strPercentCourtCosts As String = ""
		Dim tmpRecordID As String = ""
		strTemp = lstOtherCreditors.Text
		Do
			strTemp = VB.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
		Loop Until InStr(strTemp, "#") = 0
		txtCreditor2ID.Text = strTemp
		'*****************************************************************************************
		'*  Just a test to make sure that we have something before we continue.                  *
		'*****************************************************************************************
		If Trim(strTemp) = "" Then
			MsgBox("You have to select a creditor to edit!")
			cmdEditOtherCreditors.Enabled = False
			cmdRemoveOtherCreditors.Enabled = False
			txtCreditor2ID.Text = ""
			Exit Sub
		Else
			strSQL = "SELECT OtherCreditors.* FROM OtherCreditors WHERE"
			strSQL = strSQL & " AccountNumber = '" & m_strAccountNumber & "'"
			strSQL = strSQL & " AND CreditorID = '" & strTemp & "'"
			strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
			strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDatabase) & "';"
			m_strSQL = strSQL
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
			m_strWhichRead = "OC"
			Call ReadData()

			If m_recSelectOC.Rows.Count > 0 Then
				strPercentPrincipal = Trim(m_recSelectOC.Rows(0).Item("PercentPrincipal").ToString())
				strPercentFees = Trim(m_recSelectOC.Rows(0).Item("PercentCreditorFees").ToString())
				strPercentCourtCosts = Trim(m_recSelectOC.Rows(0).Item("PercentCourtCosts").ToString())
				tmpRecordID = Trim(m_recSelectOC.Rows(0).Item("RecordID").ToString())
			End If

			If strPercentPrincipal = "" Then strPercentPrincipal = "0"
			If strPercentFees = "" Then strPercentFees = "0"
			If strPercentCourtCosts = "" Then strPercentCourtCosts = "0"

			txtPrincipalPerC2.Text = strPercentPrincipal
			txtOJCFeesPerC2.Text = strPercentFees
			txtCostsPerC2.Text = strPercentCourtCosts
			txtOtherCreditorsRecordID.Text = tmpRecordID
			lblCreditor2Name.Text = Trim(VB.Left(lstOtherCreditors.Text, Len(lstOtherCreditors.Text) - Len(strTemp) - 1))
			cmdEditOtherCreditors.Enabled = False
			cmdSaveOtherCreditors.Enabled = True
			m_shoJCEdit = 1
		End If
	End Sub


	Private Sub TxtPrincipalPerC2_Leave(eventSender As Object, eventArgs As EventArgs) Handles txtCostsPerC2.Leave, txtOJCFeesPerC2.Leave, txtPrincipalPerC2.Leave
		If eventSender.text = "" Then Exit Sub
		If IsNumeric(eventSender.Text) Then
			'******************************************************************************************
			'*  If percent is > 100% then make it 100%                                                *
			'******************************************************************************************
			If Val(eventSender.text) > 100 Then eventSender.text = "100"
		Else
			MsgBox(eventSender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
			eventSender.text = ""
			eventSender.Focus()
		End If
	End Sub
End Class
