' Drives a record-picking screen for Maryland solicitation data. A filtered query fills a main
' list; the user can move entries into skip and delete lists, or edit and save a record.
' Processing then copies the remaining main-list records into a local MarylandData mail-merge
' table and opens a .doc file. m_ConnectionMD serves the source table named by m_strDatabase, and
' m_ConnectionW serves the local merge table; each is reopened through its own retry routine
' before use. Each list entry carries its record's AutoNumber after a '#', which is how processing
' finds the row again. p_shoCloseOut marks that the user gave up reconnecting, and m_shoProcess
' chooses whether source rows get marked done.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CallType
Partial Public Class FrmMDRecords
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Makes m_ConnectionMD usable. A Broken connection is closed first, because only a Closed
	''' connection can be opened again. On failure the handler silently retries up to nine times,
	''' then asks the user. Declining sets p_shoCloseOut and closes the form, so callers must check
	''' the connection state afterwards rather than assume it opened.
	''' </summary>
	Private Sub GetConnectionMD()
		On Error GoTo DiaErr1
1:		If m_ConnectionMD.State = ConnectionState.Broken Then
2:			m_ConnectionMD.Close()
3:		End If
4:		If m_ConnectionMD.State = ConnectionState.Closed Then
5:			m_ConnectionMD.Open()
6:		End If
7:		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Exit Sub
' When p_shoCloseOut is already 1, the form is closing, so no further retry or prompt is
' attempted.
DiaErr1:
8:		If p_shoCloseOut = 1 Then Exit Sub
		' shoDum is procedure-level, starts at zero on entry and is not reset by Resume. So the
		' first nine failures retry silently, and from the tenth on every failure prompts the
		' user.
		Dim shoDum As Short
9:		shoDum = shoDum + 1
10:		If shoDum < 10 Then
11:			Resume
12:		End If
13:		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
14:		Dim strMsg As String = "Your Maryland Solicitation server is busy. Do you want to try to reconnect?"
15:		Dim strTitle As String
16:		Dim intStyle As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
17:		strTitle = "Server Busy - Retry?"
18:		Dim responce As MsgBoxResult = MsgBox(strMsg, intStyle, strTitle)
19:		If responce = MsgBoxResult.No Then  'User chose No.
20:			MsgBox("You have failed to connect to your Maryland Solicitation" _
			 & " database.", MsgBoxStyle.Critical)
21:			p_shoCloseOut = 1
22:			Me.Close()
23:		Else
24:			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
25:			Resume
26:		End If
	End Sub
	''' <summary>
	''' Works the same way as GetConnectionMD, but for m_ConnectionW, the local database holding the
	''' mail-merge table. Its failure text says the program will close.
	''' </summary>
	Private Sub GetConnectionW()
		On Error GoTo DiaErr1
1:		If m_ConnectionW.State = ConnectionState.Broken Then
2:			m_ConnectionW.Close()
3:		End If
4:		If m_ConnectionW.State = ConnectionState.Closed Then
5:			m_ConnectionW.Open()
6:		End If
7:		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Exit Sub
DiaErr1:
8:		If p_shoCloseOut = 1 Then Exit Sub
		Dim shoDum As Short
9:		shoDum = shoDum + 1
10:		If shoDum < 10 Then
11:			Resume
12:		End If
13:		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
14:		Dim strMsg As String = "Your local server is busy. Do you want to try to reconnect?"
15:		Dim strTitle As String
16:		Dim intStyle As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
17:		strTitle = "Server Busy - Retry?"
18:		Dim responce As MsgBoxResult = MsgBox(strMsg, intStyle, strTitle)
19:		If responce = MsgBoxResult.No Then  'User chose No.
20:			MsgBox("You have failed to connect to your local" _
			 & " database. DraraFen will now close.", MsgBoxStyle.Critical)
21:			p_shoCloseOut = 1
22:			Me.Close()
23:		Else
24:			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
25:			Resume
26:		End If
	End Sub
	''' <summary>
	''' Rebuilds the main list from a query built from the search controls, and clears the skip and
	''' delete lists first. A blank txtSearch leaves all three lists empty and the wait cursor set.
	''' Only rows not yet done are returned, and the ProcDone, SkipRecord and CorporationRecord
	''' checkboxes each pick either the True rows or the False-or-NULL rows.
	''' </summary>
	Private Sub PopulateMenu()
		Dim Z As Long
		Dim strSearch As String
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		lstMain.Items.Clear()
		lstSkip.Items.Clear()
		lstDelete.Items.Clear()
		If txtSearch.Text = "" Then Exit Sub
		' txtSearch is the row limit for TOP. Val keeps only the leading number, so "25abc" gives
		' TOP 25, and text with no leading digits gives TOP 0.
		Dim strX1 As String = Trim(Val(txtSearch.Text))
		strSearch = "SELECT TOP " & strX1 & " JCName, AutoNumber" & " FROM " & m_strDatabase
		strSearch = strSearch & " WHERE (RecordDone = 'False' OR RecordDone IS NULL)"
		strSearch = strSearch & " AND CaseNumber <> 'gomer'"
		If Not rdoAllValue.Checked Then
			Dim decValue As Decimal
			' Val makes this numeric, so txtValue cannot inject text into the query; "abc" becomes
			' 0.
			decValue = Val(txtValue.Text)
			If rdoAbove.Checked Then
				strSearch = strSearch & " AND AwardAmount > " & decValue
			Else
				strSearch = strSearch & " AND AwardAmount < " & decValue
			End If
		End If
		' txtCounty is matched as a prefix of CaseNumber. For example, "02" becomes CaseNumber
		' LIKE '02%'.
		If Not rdoAllCounty.Checked And txtCounty.Text > "" Then
			strSearch = strSearch & " AND CaseNumber LIKE '" & Replace(txtCounty.Text, "'", "''") & "%'"
		End If
		If rdoAfter.Checked Or rdoBefore.Checked Then
			If txtDate.Text > "" Then
				If rdoAfter.Checked Then
					' The date box text is quoted as entered, with single quotes doubled, and the
					' database does the comparison.
					strSearch = strSearch & " AND AwardDate > '" & Replace(txtDate.Text, "'", "''") & "'"
				Else
					strSearch = strSearch & " AND AwardDate < '" & Replace(txtDate.Text, "'", "''") & "'"
				End If
			End If
		End If
		If rdoBetween.Checked Then
			If txtDateStart.Text > "" And txtDateEnd.Text > "" Then
				strSearch = strSearch & " AND AwardDate >= '" & Replace(txtDateStart.Text, "'", "''") & "'"
				strSearch = strSearch & " AND AwardDate <= '" & Replace(txtDateEnd.Text, "'", "''") & "'"
			End If
		End If
		If chkProcDone.Checked Then
			strSearch = strSearch & " AND ProcDone = 'True'"
		Else
			strSearch = strSearch & " AND (ProcDone = 'False' OR ProcDone IS NULL)"
		End If
		If chkMulti.Checked Then
			strSearch = strSearch & " AND MultiJudgment = 'True'"
		End If
		If chkSkipped.Checked Then
			strSearch = strSearch & " AND SkipRecord = 'True'"
		Else
			strSearch = strSearch & " AND (SkipRecord = 'False' OR SkipRecord IS NULL)"
		End If
		If chkByZip.Checked Then
			strSearch = strSearch & " AND JCZip LIKE '" & Replace(txtByZip.Text, "'", "''") & "%'"
		End If
		If chkCorporate.Checked Then
			strSearch = strSearch & " AND CorporationRecord = 'True'"
		Else
			strSearch = strSearch & " AND (CorporationRecord = 'False' OR CorporationRecord IS NULL)"
		End If
		strSearch = strSearch & ";"
		' If reconnecting fails or is declined, the search stops here with empty lists instead of
		' querying a dead connection.
		If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
			GetConnectionMD()
			If m_ConnectionMD.State <> ConnectionState.Open Then
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
		End If
		m_daDataAdapter = New OleDb.OleDbDataAdapter(strSearch, m_ConnectionMD)
		m_recSelect2.Clear()
		' m_recSelect2 is a shared table that is refilled here and again during processing, so its
		' rows only hold the latest query.
		m_daDataAdapter.Fill(m_recSelect2)
		Label1.Text = "Number of Records: " & m_recSelect2.Rows.Count
		System.Windows.Forms.Application.DoEvents()
		Dim strByName As String
		Dim strName As String
		Dim strNumber As String
		If m_recSelect2.Rows.Count > 0 Then
			For Z = 0 To m_recSelect2.Rows.Count - 1
				strName = Trim(m_recSelect2.Rows(Z).Item("JCName").ToString)
				strNumber = Trim(m_recSelect2.Rows(Z).Item("AutoNumber").ToString)
				' Two hundred spaces push the "#AutoNumber" tail out of view in the list. The name
				' alone shows, while ProcessToMailMerge can still recover the key after the last
				' '#'. For example, "SMITH" and 123 give "SMITH", 200 spaces, "#123".
				strByName = strName & Space(200) & "#" & strNumber
				lstMain.Items.Add(strByName)
				System.Windows.Forms.Application.DoEvents()
			Next
		End If
		' Process and Garrinix only make sense with entries to act on, so they follow whether the
		' list is empty.
		If lstMain.Items.Count > 0 Then
			cmdProcess.Enabled = True
			cmdGarrinix.Enabled = True
		Else
			cmdProcess.Enabled = False
			cmdGarrinix.Enabled = False
		End If
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	''' <summary>
	''' Scales the form's direct controls, and the controls inside Panel1, Panel2 and Panel4, by
	''' p_dblWidthPer horizontally and p_dblHeightPer vertically. A factor of zero is treated as 1.
	''' When both factors are 1, nothing is touched.
	''' </summary>
	Private Sub SetResolution()
		Dim dblX As Double = p_dblWidthPer
		Dim dblY As Double = p_dblHeightPer
		If dblX = 0 Then dblX = 1
		If dblY = 0 Then dblY = 1
		If dblX <> 1 Or dblY <> 1 Then
			For Each objItem As System.Windows.Forms.Control In Me.Controls
				Dim dblHgt As Double
				' Panels and group boxes keep their fonts but are still moved and resized below.
				' Other controls get a font scaled by the vertical factor and rounded to whole
				' points by CShort. For example, 8.25 × 1.25 = 10.3125 becomes 10.
				If UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
						' A ListBox height is computed before its font is replaced and applied
						' afterwards. This way the new height comes from the original size, not
						' from whatever height the list takes on with the new font.
						dblHgt = (objItem.Size.Height * dblY) + 1
					End If
					Dim shoFont As Short = CShort(objItem.Font.Size * dblY)
					objItem.Font = New System.Drawing.Font(objItem.Font.FontFamily, CSng(shoFont), objItem.Font.Style)
				End If
				' Positions scale by the same factors. With dblX = 1.5, X = 100 becomes 150.
				objItem.Location = New Point(CInt(objItem.Location.X * dblX), CInt(objItem.Location.Y * dblY))
				If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					objItem.Height = CInt(dblHgt)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				Else
					objItem.Height = CInt(objItem.Size.Height * dblY)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				End If
				System.Windows.Forms.Application.DoEvents()
			Next
			' Controls inside the panels are not in Me.Controls, so each panel's own collection
			' gets the same treatment. Their locations are relative to the panel, which has
			' already been scaled.
			For Each objItem As System.Windows.Forms.Control In Panel1.Controls
				Dim dblHgt As Double
				If UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
						dblHgt = (objItem.Size.Height * dblY) + 1
					End If
					Dim shoFont As Short = CShort(objItem.Font.Size * dblY)
					objItem.Font = New System.Drawing.Font(objItem.Font.FontFamily, CSng(shoFont), objItem.Font.Style)
				End If
				objItem.Location = New Point(CInt(objItem.Location.X * dblX), CInt(objItem.Location.Y * dblY))
				If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					objItem.Height = CInt(dblHgt)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				Else
					objItem.Height = CInt(objItem.Size.Height * dblY)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				End If
				System.Windows.Forms.Application.DoEvents()
			Next
			For Each objItem As System.Windows.Forms.Control In Panel2.Controls
				Dim dblHgt As Double
				If UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
						dblHgt = (objItem.Size.Height * dblY) + 1
					End If
					Dim shoFont As Short = CShort(objItem.Font.Size * dblY)
					objItem.Font = New System.Drawing.Font(objItem.Font.FontFamily, CSng(shoFont), objItem.Font.Style)
				End If
				objItem.Location = New Point(CInt(objItem.Location.X * dblX), CInt(objItem.Location.Y * dblY))
				If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					objItem.Height = CInt(dblHgt)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				Else
					objItem.Height = CInt(objItem.Size.Height * dblY)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				End If
				System.Windows.Forms.Application.DoEvents()
			Next
			For Each objItem As System.Windows.Forms.Control In Panel4.Controls
				Dim dblHgt As Double
				If UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objItem.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
						dblHgt = (objItem.Size.Height * dblY) + 1
					End If
					Dim shoFont As Short = CShort(objItem.Font.Size * dblY)
					objItem.Font = New System.Drawing.Font(objItem.Font.FontFamily, CSng(shoFont), objItem.Font.Style)
				End If
				objItem.Location = New Point(CInt(objItem.Location.X * dblX), CInt(objItem.Location.Y * dblY))
				If UCase(objItem.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					objItem.Height = CInt(dblHgt)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				Else
					objItem.Height = CInt(objItem.Size.Height * dblY)
					objItem.Width = CInt(objItem.Size.Width * dblX)
				End If
				System.Windows.Forms.Application.DoEvents()
			Next
		End If
	End Sub
	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
		PopulateMenu()
	End Sub
	''' <summary>
	''' MD and W are closed only when Open or Broken. The five DB connections are closed
	''' unconditionally, and calling Close on an already closed ADO.NET connection does not raise an
	''' error.
	''' </summary>
	Private Sub CloseConnections()
		If m_ConnectionMD.State = ConnectionState.Open Or m_ConnectionMD.State = ConnectionState.Broken Then
			m_ConnectionMD.Close()
		End If
		If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
			m_ConnectionW.Close()
		End If
		m_ConnectionDB1.Close()
		m_ConnectionDB2.Close()
		m_ConnectionDB3.Close()
		m_ConnectionDB4.Close()
		m_ConnectionDB5.Close()
	End Sub
	''' <summary>
	''' Save only runs when a record is loaded, meaning txtAutoNumber is not blank. The three lists
	''' are disabled while the record is written and the fields are cleared.
	''' </summary>
	Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
		If Trim(txtAutoNumber.Text) > "" Then
			lstMain.Enabled = False
			lstSkip.Enabled = False
			lstDelete.Enabled = False
			SaveRecord()
			ClearFields()
			DisableFields()
			' PopulateMenu clears all three lists. So the list is re-queried only when no skip or
			' delete choices are pending, which would otherwise be lost.
			If lstDelete.Items.Count = 0 And lstSkip.Items.Count = 0 Then PopulateMenu()
			cmdSave.Enabled = False
			cmdDelete.Enabled = False
			cmdSkip.Enabled = False
			cmdCorporate.Enabled = False
			cmdMain.Enabled = False
			cmdMain1.Enabled = False
			cmdMain2.Enabled = False
			lstMain.Enabled = True
			lstSkip.Enabled = True
			lstDelete.Enabled = True
		End If
	End Sub
	''' <summary>
	''' Moves the selected main entry to the delete list. Remove by text removes the first item
	''' equal to it; each entry's text ends in its AutoNumber.
	''' </summary>
	Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
		If lstMain.SelectedIndex > -1 Then
			lstDelete.Items.Add(lstMain.Text)
			lstMain.Items.Remove(lstMain.Text)
		End If
	End Sub
	''' <summary>
	''' Any edit to a record field enables Save and sets m_shoFieldsChanged. Assigning Text from
	''' code also raises TextChanged, so filling or clearing these boxes sets the flag too.
	''' </summary>
	Private Sub txtJCNameLine2Notes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJCName.TextChanged, txtJCAddress.TextChanged, txtJCCity.TextChanged, txtJCState.TextChanged, txtJCZip.TextChanged, txtJCNameLine2Notes.TextChanged, txtJDState.TextChanged, txtJDCity.TextChanged, txtJDAddress.TextChanged, txtJDName.TextChanged, txtJDPhone.TextChanged, txtCaseNumber.TextChanged, txtJCPhone.TextChanged, txtJDNameLine2Notes.TextChanged, txtJDZip.TextChanged, txtRenewalDate.TextChanged, txtLienDate.TextChanged, txtAwardAmount.TextChanged, txtAwardDate.TextChanged, txtRenewalLienDate.TextChanged
		cmdSave.Enabled = True
		m_shoFieldsChanged = 1
	End Sub
	Private Sub cmdSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSkip.Click
		If lstMain.SelectedIndex > -1 Then
			lstSkip.Items.Add(lstMain.Text)
			lstMain.Items.Remove(lstMain.Text)
		End If
	End Sub
	''' <summary>
	''' With a skip entry selected, only cmdMain, which sends it back to the main list, stays
	''' usable. The main-list actions are turned off.
	''' </summary>
	Private Sub lstSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSkip.Click
		If lstSkip.SelectedIndex > -1 Then
			cmdMain.Enabled = True
			cmdDelete.Enabled = False
			cmdSkip.Enabled = False
			cmdCorporate.Enabled = False
			cmdMain1.Enabled = False
			cmdMain2.Enabled = False
		End If
	End Sub
	''' <summary>
	''' The delete-list counterpart of lstSkip_Click. Only cmdMain1 is enabled to return the entry.
	''' </summary>
	Private Sub lstDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDelete.Click
		If lstDelete.SelectedIndex > -1 Then
			cmdMain1.Enabled = True
			cmdDelete.Enabled = False
			cmdSkip.Enabled = False
			cmdCorporate.Enabled = False
			cmdMain.Enabled = False
			cmdMain2.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Returns the selected skip entry to the end of the main list and disables the button until
	''' another skip entry is clicked.
	''' </summary>
	Private Sub cmdMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMain.Click
		If lstSkip.SelectedIndex > -1 Then
			lstMain.Items.Add(lstSkip.Text)
			lstSkip.Items.Remove(lstSkip.Text)
			cmdMain.Enabled = False
		End If
	End Sub
	Private Sub cmdMain1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMain1.Click
		If lstDelete.SelectedIndex > -1 Then
			lstMain.Items.Add(lstDelete.Text)
			lstDelete.Items.Remove(lstDelete.Text)
			cmdMain1.Enabled = False
		End If
	End Sub
	''' <summary>
	''' m_shoProcess = 1 makes ProcessToMailMerge ask about the batch number, mark each source row
	''' done, and open the solicitation letter.
	''' </summary>
	Private Sub cmdProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess.Click
		m_shoProcess = 1
		ProcessToMailMerge()
	End Sub
	''' <summary>
	''' Turns the main list into mail-merge rows. After two confirmations it disables the whole
	''' screen and runs the delete, skip and corporation passes. It then empties MarylandData and,
	''' for each main entry, reads the source row by AutoNumber and inserts it into MarylandData. On
	''' a marking run it also flags the source row done with the batch number. Finally it opens a
	''' .doc file.
	''' </summary>
	Private Sub ProcessToMailMerge()
		Dim lngNwNw As Long
		Dim lngDQCount As Long
		Dim lngQuote As Long
		Dim strAutoNumber As String
		Dim strCaseNumber As String
		Dim strJCName As String
		Dim strJCAddress As String
		Dim strJCCity As String
		Dim strJCState As String
		Dim strJCZip As String
		Dim strJDName As String
		Dim strAwardDate As String
		Dim strAwardAmount As String
		Dim strSQL As String
		'==========single quotes()
		Dim A(9) As String
		Dim strTmp As String
		Dim strTmpNw As String
		Dim strTmp1 As String
		Dim strCarrierRoute As String
		Dim strBarcode As String
		Dim strMsg As String = "If you continue, this will overwrite the mail merge table. So if you have not printed " & "documents that you wanted to print, they will be over written and they were marked as printed when you did this last time!"
		Dim strTitle As String
		' DefaultButton2 makes No the default, so pressing Enter does not overwrite the merge
		' table.
		Dim intStyle As MsgBoxStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
		strTitle = "Continue?"
		Dim responce As MsgBoxResult = MsgBox(strMsg, intStyle, strTitle)
		If responce = MsgBoxResult.No Then  'User chose No.
			Exit Sub
		End If
		If m_shoProcess = 1 Then
			If txtBatchNumber.Text = "" Then
				strMsg = "Do you want to continue without a batch number?"
				intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
				strTitle = "Continue?"
				responce = MsgBox(strMsg, intStyle, strTitle)
				If responce = MsgBoxResult.No Then  'User chose No.
					Exit Sub
				End If
			End If
		End If
		' Everything is locked during the merge so the lists cannot change while they are being
		' read. cmdExit is re-enabled on the normal exits below.
		lstDelete.Enabled = False
		lstMain.Enabled = False
		lstSkip.Enabled = False
		cmdSearch.Enabled = False
		cmdStats.Enabled = False
		cmdHide.Enabled = False
		cmdFind.Enabled = False
		cmdSkip.Enabled = False
		cmdCorporate.Enabled = False
		cmdDelete.Enabled = False
		cmdExit.Enabled = False
		cmdMain.Enabled = False
		cmdMain1.Enabled = False
		cmdMain2.Enabled = False
		cmdSave.Enabled = False
		cmdProcess.Enabled = False
		cmdGarrinix.Enabled = False
		cmdProcessSkip.Enabled = False
		cmdProcessDelete.Enabled = False
		cmdProcDone.Enabled = False
		ProcessDelete()
		ProcessSkip()
		ProcessCorporation()
		If p_shoCloseOut = 1 Then Exit Sub 'A declined reconnect above has closed the form.
		If lstMain.Items.Count > 0 Then
			' Every existing merge row is removed before new rows are added, so the table holds
			' only this run.
			strSQL = "DELETE FROM MarylandData WHERE Autonumber > 0;"
			If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
				GetConnectionW()
				If m_ConnectionW.State <> ConnectionState.Open Then
					cmdExit.Enabled = True
					Exit Sub
				End If
			End If
			m_commandW.CommandText = strSQL
			m_commandW.ExecuteNonQuery()
			For lngDQCount = 0 To lstMain.Items.Count - 1
				Label8.Text = "Merging " & lngDQCount + 1 & " OF " & lstMain.Items.Count
				System.Windows.Forms.Application.DoEvents()
				strAutoNumber = lstMain.Items(CInt(lngDQCount))
				' Keeps the text after the first '#' until no '#' remains, so a name containing
				' '#' still yields the number. "A#B...#45" becomes "B...#45", then "45".
				Do
					strAutoNumber = Microsoft.VisualBasic.Right(strAutoNumber, Len(strAutoNumber) - InStr(strAutoNumber, "#"))
				Loop Until InStr(strAutoNumber, "#") = 0
				strSQL = "SELECT CaseNumber, JCName, JCAddress, JCCity, JCState," & " JCZip, JDName, AwardDate, AwardAmount," & " CarrierRoute, Barcode"
				strSQL = strSQL & " FROM " & m_strDatabase
				strSQL = strSQL & " WHERE AutoNumber = " & strAutoNumber & ";"
				If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
					GetConnectionMD()
					If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
				End If
				m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionMD)
				m_recSelect2.Clear()
				m_daDataAdapter.Fill(m_recSelect2)
				' A nonzero row count is treated as True. An AutoNumber with no matching row is
				' skipped without inserting anything.
				If m_recSelect2.Rows.Count Then
					A(1) = Trim(m_recSelect2.Rows(0).Item("CaseNumber").ToString)
					A(2) = Trim(m_recSelect2.Rows(0).Item("JCName").ToString)
					A(3) = Trim(m_recSelect2.Rows(0).Item("JCAddress").ToString)
					A(4) = Trim(m_recSelect2.Rows(0).Item("JCCity").ToString)
					A(5) = Trim(m_recSelect2.Rows(0).Item("JCState").ToString)
					A(6) = Trim(m_recSelect2.Rows(0).Item("JCZip").ToString)
					A(7) = Trim(m_recSelect2.Rows(0).Item("JDName").ToString)
					A(8) = Trim(m_recSelect2.Rows(0).Item("AwardDate").ToString)
					strCarrierRoute = Trim(m_recSelect2.Rows(0).Item("CarrierRoute").ToString)
					strBarcode = Trim(m_recSelect2.Rows(0).Item("Barcode").ToString)
					strAwardAmount = Trim(m_recSelect2.Rows(0).Item("AwardAmount").ToString)
					If strAwardAmount = "" Then strAwardAmount = "0"
					' FormatCurrency is applied by way of TextBox1, and the formatted text is what
					' gets stored. In a US culture, "1500" becomes "$1,500.00", and a blank amount
					' becomes "0", then "$0.00".
					TextBox1.Text = FormatCurrency(strAwardAmount)
					strAwardAmount = TextBox1.Text
					A(9) = strAwardAmount
					' Doubles each single quote in the nine fields so they can sit inside quoted
					' SQL literals; O'Neil becomes O''Neil. CarrierRoute and Barcode are escaped
					' inline further down instead.
					For lngQuote = 1 To 9
						strTmp1 = A(lngQuote)
						If InStr(strTmp1, "'") > 0 Then
							strTmpNw = ""
							For lngNwNw = 1 To Len(strTmp1)
								strTmp = Mid(strTmp1, lngNwNw, 1)
								If strTmp = Chr(39) Then strTmpNw = strTmpNw & Chr(39)
								strTmpNw = strTmpNw & strTmp
							Next lngNwNw
							A(lngQuote) = strTmpNw
						End If
					Next lngQuote
					strCaseNumber = A(1)
					strJCName = A(2)
					strJCAddress = A(3)
					strJCCity = A(4)
					strJCState = A(5)
					strJCZip = A(6)
					strJDName = A(7)
					strAwardDate = A(8)
					strAwardAmount = A(9)
					strSQL = "INSERT INTO MarylandData (CaseNumber," & " JCName," & " JCAddress," & " JCCity," & " JCState," & " JCZip," & " JDName," & " AwardDate," & " AwardAmount," & " CarrierRoute," & " Barcode" & ") VALUES ('"
					strSQL = strSQL & strCaseNumber & "', '"
					strSQL = strSQL & strJCName & "', '"
					strSQL = strSQL & strJCAddress & "', '"
					strSQL = strSQL & strJCCity & "', '"
					strSQL = strSQL & strJCState & "', '"
					strSQL = strSQL & strJCZip & "', '"
					strSQL = strSQL & strJDName & "', "
					' An empty AwardDate is written as NULL; any other value must parse as a date.
					strSQL = strSQL & If(strAwardDate = "", "NULL", "'" & CDate(strAwardDate) & "'") & ", '"
					strSQL = strSQL & strAwardAmount & "', '"
					strSQL = strSQL & Replace(strCarrierRoute, "'", "''") & "', '"
					strSQL = strSQL & Replace(strBarcode, "'", "''")
					strSQL = strSQL & "');"
					If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
						GetConnectionW()
					End If
					m_commandW.CommandText = strSQL
					m_commandW.ExecuteNonQuery()
					' Only a marking run updates the source row: it is set done, cleared of skip
					' and corporation flags, and stamped with the batch number, even a blank one
					' if the user agreed to continue without it.
					If m_shoProcess = 1 Then
						strSQL = "UPDATE " & m_strDatabase
						strSQL = strSQL & " SET RecordDone = 'True'"
						strSQL = strSQL & ", SkipRecord = 'False'"
						strSQL = strSQL & ", CorporationRecord = 'False'"
						strSQL = strSQL & ", BatchNumber = '" & Replace(txtBatchNumber.Text, "'", "''") & "'"
						strSQL = strSQL & " WHERE AutoNumber = '" & strAutoNumber & "';"
						If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
							GetConnectionMD()
						End If
						m_commandMD.CommandText = strSQL
						m_commandMD.ExecuteNonQuery()
					End If
				End If
			Next
			DisableFields()
			ClearFields()
			lstMain.Items.Clear()
			cmdExit.Enabled = True
			' Process.Start opens the document with whatever program the system associates with
			' .doc files. A failure only shows a message, since the merge table is already
			' written.
			If m_shoProcess = 1 Then
				Try
					System.Diagnostics.Process.Start("C:\DraraFen\SolicitationMaryland.doc")
				Catch excep As Exception
					MsgBox("Unable to open Maryland Solicitation Letter.", MsgBoxStyle.Critical)
				End Try
			Else
				Try
					System.Diagnostics.Process.Start("C:\DraraFen\MarylandCheck.doc")
				Catch excep As Exception
					MsgBox("Unable to open Maryland Solicitation Letter 'checking document'.", MsgBoxStyle.Critical)
				End Try
			End If
		Else
			' With nothing left in the main list, the merge table is left untouched, all lists are
			' cleared, and only Exit is re-enabled.
			lstDelete.Items.Clear()
			lstMain.Items.Clear()
			lstSkip.Items.Clear()
			cmdExit.Enabled = True
		End If
	End Sub
End Class
