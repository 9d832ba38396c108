' Maintains the locate records on the paid-searches form. It deletes a selected locate along with
' its linked SearchDates and Waterfall rows, and removes an entry from the ordered field list. It
' also checks numeric text boxes when focus leaves them and flags unsaved edits. Each SQL
' statement is placed in m_strSQL, with m_strErrorLine set to the current source line, before
' WriteData or ReadData is called; query results are then read from m_recSelect2. Every deleted
' row is flagged with NeedDelete and a UTC RecordStamp, and then gets one fresh DranoRenRI row per
' online user. Edits set m_shoLocateChanged to 1.
Imports System.Data.SqlClient
Imports RPSharedController = MelvaNex.MelvaNexModule

Partial Public Class FrmPaidSearches
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Acts only when an entry in lstPOELocateList is selected; with no selection, only the closing
	''' lines that hide Panel3 and reset the cursor run.
	''' </summary>
	Private Sub CmdDeleteLocate_Click(sender As Object, e As EventArgs) Handles cmdDeleteLocate.Click
		'Delete locate entry from Locate table

		Dim strMessage As String   'Here it is.
		Dim strTitle As String   'Message box title
		Dim shoStyle As Microsoft.VisualBasic.MsgBoxStyle     'Message box style
		Dim intResponse As Microsoft.VisualBasic.MsgBoxResult
		Dim strLocateRI As String
		Dim strRecordID As String	'Record ID from identifier
		Dim strDeleteName As String   'Name to delete

		strDeleteName = ""

		If Me.lstPOELocateList.SelectedIndex > -1 Then
			Me.cmdSaveLocate.Enabled = False
			Me.cmdDeleteLocate.Enabled = False
			Cursor.Current = Cursors.WaitCursor

			DisableLocateFields()

			'Get the first part of that record
			strRecordID = lstPOELocateList.Text
			strDeleteName = strRecordID

			Do
				' Each pass drops everything up to and including the first '#', so the record ID
				' is the text after the last '#'. For "Acme Corp #R100", the ID is "R100", and the
				' name below becomes Left(15 - 5) = "Acme Corp " trimmed to "Acme Corp".
				strRecordID = Strings.Right(strRecordID, Len(strRecordID) - InStr(strRecordID, "#"))
			Loop While InStr(strRecordID, "#") <> 0

			'chop off the last part
			strDeleteName = Trim(Strings.Left(strDeleteName, Len(strDeleteName) - (Len(strRecordID) + 1)))
			' The locate's ID is kept here because strRecordID is later overwritten with the IDs
			' of child rows.
			strLocateRI = strRecordID

			'Message text
			strMessage = "Do you want to delete:  " & strDeleteName & " ?"

			'Message box style ... these styles (constants) are directly from Visual Basic
			shoStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2

			'Message box title
			strTitle = "Delete Locate?"
			' DefaultButton2 preselects No, so pressing Enter cancels the delete.
			intResponse = MsgBox(strMessage, shoStyle, strTitle)

			' On No, the fields are re-enabled, but cmdSaveLocate and cmdDeleteLocate stay in the
			' disabled state set above.
			If intResponse = MsgBoxResult.No Then
				EnableLocateFields()
				Cursor.Current = Cursors.Default
				Exit Sub
			End If

			' Clears the edit fields only when the locate currently loaded into them is the one
			' being deleted.
			If m_strRecordID = strLocateRI Then
				ClearLocateFields()
			End If

			Dim strSql As String
			Dim strTable As String

			' strTable feeds the UPDATE, the WhichTable filter and the inserted WhichTable value.
			' It is reassigned in each later loop, so DranoRenRI rows record which table the
			' record belongs to.
			strTable = "POELocates"
			' A soft delete. The row stays, flagged with a UTC stamp, so the deletion can reach
			' other users through DranoRenRI.
			strSql = "UPDATE " & strTable & " SET NeedDelete = True"
			' CStr formats the UTC time with the current culture's date format.
			strSql = strSql & ", RecordStamp = '" & CStr(Now().ToUniversalTime) & "'"
			strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
			strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
			' GetFileLineNumber gives the line of this statement, or 0 when no debug symbols are
			' available.
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
			m_strSQL = strSql
			WriteData()

			' Only untagged DranoRenRI rows for this record are removed; tagged rows remain
			' alongside the new rows inserted below.
			strSql = "DELETE FROM DranoRenRI"
			strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
			strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
			strSql = strSql & " AND WhichTable = '" & strTable & "'"
			strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
			m_strSQL = strSql
			WriteData()

			Dim intWho As Short      'For assigning users on DranoRen
			' Inserts one DranoRenRI row per online user, indexes 1 to the user count; a count of
			' 0 inserts nothing.
			For intWho = 1 To p_shoOnlineUsers(p_shoDataBase)
				strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
				strSql = strSql & ") VALUES ("
				strSql = strSql & "'" & Replace(strRecordID, "'", "''") & "'"
				strSql = strSql & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
				strSql = strSql & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intWho), "'", "''") & "'"
				strSql = strSql & ", '" & strTable & "'"
				strSql = strSql & ");"
				m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
				m_strSQL = strSql
				WriteData()
			Next intWho

			' Finds the SearchDates rows still live for this locate, where a NULL NeedDelete
			' counts as live. The result lands in m_recSelect2 after ReadData.
			strSql = "SELECT RecordID FROM SearchDates"
			strSql = strSql & " WHERE LocateRI = '" & Replace(strLocateRI, "'", "''") & "'"
			strSql = strSql & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
			strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
			m_strSQL = strSql
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
			m_strWhichRead = "2"
			ReadData()
			Dim lngX As Long		'Counters and such

			' The progress bar's Maximum equals the row count and its Value runs from 1 to that
			' count. DoEvents lets the panel repaint and lets other queued events run between
			' rows.
			If m_recSelect2.Rows.Count > 0 Then
				Me.Panel3.BringToFront()
				Me.Panel3.Visible = True
				Me.ProgressBar1.Maximum = m_recSelect2.Rows.Count

				For lngX = 0 To m_recSelect2.Rows.Count - 1
					Me.ProgressBar1.Value = CInt(lngX + 1)
					lblPanelLabel.Text = "Processing Data. Step 1 of 2 : Record: " & CStr(lngX + 1) & " of " & CStr(m_recSelect2.Rows.Count)
					Application.DoEvents()
					' Each child row goes through the same three steps as the locate: flag it,
					' remove its untagged DranoRenRI rows, then insert one per user.
					strRecordID = Trim(m_recSelect2.Rows(CInt(lngX))("RecordID").ToString)
					strTable = "SearchDates"
					strSql = "UPDATE " & strTable & " SET NeedDelete = True"
					strSql = strSql & ", RecordStamp = '" & CStr(Now().ToUniversalTime) & "'"
					strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
					strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
					m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
					m_strSQL = strSql
					WriteData()
					strSql = "DELETE FROM DranoRenRI"
					strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
					strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
					strSql = strSql & " AND WhichTable = '" & strTable & "'"
					strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
					m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
					m_strSQL = strSql
					WriteData()
					For intWho = 1 To p_shoOnlineUsers(p_shoDataBase)
						strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
						strSql = strSql & ") VALUES ("
						strSql = strSql & "'" & Replace(strRecordID, "'", "''") & "'"
						strSql = strSql & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
						strSql = strSql & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intWho), "'", "''") & "'"
						strSql = strSql & ", '" & strTable & "'"
						strSql = strSql & ");"
						m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
						m_strSQL = strSql
						WriteData()
					Next intWho
				Next lngX
			End If

			' Same cascade for Waterfall rows linked through POELocatesRI. This read replaces the
			' SearchDates rows held in m_recSelect2, which are no longer needed.
			strSql = "SELECT RecordID FROM Waterfall"
			strSql = strSql & " WHERE POELocatesRI = '" & Replace(strLocateRI, "'", "''") & "'"
			strSql = strSql & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
			strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
			m_strSQL = strSql
			m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
			m_strWhichRead = "2"
			ReadData()

			If m_recSelect2.Rows.Count > 0 Then
				Me.Panel3.BringToFront()
				Me.Panel3.Visible = True
				Me.ProgressBar1.Maximum = m_recSelect2.Rows.Count

				For lngX = 0 To m_recSelect2.Rows.Count - 1
					Me.ProgressBar1.Value = CInt(lngX + 1)
					lblPanelLabel.Text = "Processing Data. Step 2 of 2 : Record: " & CStr(lngX + 1) & " of " & CStr(m_recSelect2.Rows.Count)
					Application.DoEvents()
					strRecordID = Trim(m_recSelect2.Rows(CInt(lngX))("RecordID").ToString)
					strTable = "Waterfall"
					strSql = "UPDATE " & strTable & " SET NeedDelete = True"
					strSql = strSql & ", RecordStamp = '" & CStr(Now().ToUniversalTime) & "'"
					strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
					strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
					m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
					m_strSQL = strSql
					WriteData()
					strSql = "DELETE FROM DranoRenRI"
					strSql = strSql & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
					strSql = strSql & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
					strSql = strSql & " AND WhichTable = '" & strTable & "'"
					strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
					m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
					m_strSQL = strSql
					WriteData()
					For intWho = 1 To p_shoOnlineUsers(p_shoDataBase)
						strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
						strSql = strSql & ") VALUES ("
						strSql = strSql & "'" & Replace(strRecordID, "'", "''") & "'"
						strSql = strSql & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
						strSql = strSql & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intWho), "'", "''") & "'"
						strSql = strSql & ", '" & strTable & "'"
						strSql = strSql & ");"
						m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
						m_strSQL = strSql
						WriteData()
					Next intWho
				Next lngX
			End If

			' The list is rebuilt from the database, so the flagged locate drops out only if
			' PopulatePOELocateList skips NeedDelete rows.
			Me.PopulatePOELocateList()
			Me.lstPOELocateList.Enabled = True
		End If
		' Runs on both the delete path and the no-selection path.
		Me.Panel3.Visible = False
		Cursor.Current = Cursors.Default
	End Sub
	''' <summary>
	''' The list index is 0-based while the name and order arrays are used from 1 to 20, so list
	''' index n maps to slot n + 1.
	''' </summary>
	Private Sub CmdRemoveField_Click(sender As Object, e As EventArgs) Handles cmdRemoveField.Click
		Dim shoCounter As Short
		Dim shoRemove As Short

		If Me.lstMyFieldName.SelectedIndex > -1 Then
			shoRemove = CShort(lstMyFieldName.SelectedIndex)

			m_strMyFieldName(shoRemove + 1) = ""
			m_strMyOrder(shoRemove + 1) = ""

			' Removing list index 2 clears slot 3, shifts slots 4..20 up to 3..19 and blanks slot
			' 20. Removing index 19 clears slot 20 and needs no shift.
			If shoRemove + 1 < 20 Then		'Move up the rest of the CtrlTable array
				For shoCounter = CShort(shoRemove + 1) To 19
					m_strMyFieldName(shoCounter) = m_strMyFieldName(shoCounter + 1)
					m_strMyOrder(shoCounter) = m_strMyOrder(shoCounter + 1)
				Next shoCounter
				m_strMyFieldName(20) = ""
				m_strMyOrder(20) = ""
			End If

			lstMyFieldName.Items.Clear()
			For shoCounter = 1 To 20
				' Rebuilds the list from non-blank slots only, so the list stays in array order.
				If m_strMyFieldName(shoCounter) > "" Then lstMyFieldName.Items.Add(m_strMyFieldName(shoCounter))
			Next shoCounter

			' Marks the locate as changed but, unlike LocateField_Changed, leaves cmdSaveLocate as
			' it is.
			m_shoLocateChanged = 1
		End If
	End Sub
	Private Sub TxtFields0_Leave(sender As Object, e As EventArgs) Handles txtNumberofdays.Leave, txtExtraNumber.Leave, txtDaysOnList.Leave
		Dim shoTestVal As Short       'test value making sure number is greater than 0

		' Val reads leading digits, so "12abc" gives 12. Values outside -32767 to 32767 become -1
		' so they fail the check. CShort rounds fractions.
		shoTestVal = CShort(If(Math.Abs(Val(Trim(sender.text))) > 32767, -1, Val(Trim(sender.text))))

		' shoTestVal is computed before this line, so an empty box gives Val("") = 0, passes, and
		' is shown as "0".
		If sender.text = "" Then sender.text = "0"
		If IsNumeric(sender.Text) Then
			' Accepts 0 and up. IsNumeric rejects "12abc" even though Val reads it as 12.
			If shoTestVal > -1 Then Return
		End If
		MsgBox(sender.Text & " is not a valid number or your number is negative!", MsgBoxStyle.Critical)
		sender.text = "0"
		sender.Focus()
	End Sub
	Private Sub TxtFields1_Leave(sender As Object, e As EventArgs) Handles txtNumberOnList.Leave, txtMinNumber.Leave
		Dim shoTestVal As Short   'test value making sure number is greater than 0

		' Here the default "1" is applied before shoTestVal is computed, so an empty box is
		' checked as 1.
		If sender.text = "" Then sender.text = "1"

		' "40000" becomes -1 and is rejected. "2.6" is rounded by CShort to 3 and accepted.
		shoTestVal = CShort(If(Math.Abs(Val(Trim(sender.text))) > 32767, -1, Val(Trim(sender.text))))
		If IsNumeric(sender.Text) Then
			' Requires at least 1, so 0 and negatives are rejected and reset to "1".
			If shoTestVal > 0 Then Return
		End If
		MsgBox(sender.Text & " is not a valid number or your number is negative or zero!", MsgBoxStyle.Critical)
		sender.text = "1"
		sender.Focus()
	End Sub
	''' <summary>
	''' TextChanged also fires when the Leave handlers above reset a box to "0" or "1", so those
	''' resets count as edits too.
	''' </summary>
	Private Sub LocateField_Changed(sender As Object, e As EventArgs) Handles txtLocateName.TextChanged, txtNumberofdays.TextChanged, txtDaysOnList.TextChanged, txtNumberOnList.TextChanged, chkNeedAddress.CheckedChanged, chkNeedSSN.CheckedChanged, rdoTypeBank.CheckedChanged, rdoTypePOE.CheckedChanged, rdoTypeSkip.CheckedChanged, chkDoJudgment.CheckedChanged, chkDoCollection.CheckedChanged, txtMinNumber.TextChanged, txtExtraName.TextChanged, txtExtraNumber.TextChanged, txtRemarks.TextChanged, chkNoUseOnOther.CheckedChanged, chkNoUsePaidList.CheckedChanged, txtBalanceDue.TextChanged	''handles all the locate text and check boxes if changed
		' Every change re-enables saving and marks the locate as changed for later checks.
		Me.cmdSaveLocate.Enabled = True
		m_shoLocateChanged = 1
	End Sub
End Class
