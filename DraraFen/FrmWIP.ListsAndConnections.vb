' Handles this form's close button, its search-list and database-list double-clicks, button hover
' colours and reset, and holds helpers that rewrite SQL text and open or close its seven
' connections. On close, the user's default and see-type choice can be saved to Users, and a
' DBHistory row is written when p_shoMaster is 0. For each statement, m_strSQL and m_strErrorLine
' are set before WriteOnline is called. A search-list double-click parses the chosen line into
' p_strFindIDNumber, calls PopDebtorAccounts, then acts on how many rows lstDebtorMainList holds.
' Each path that closes the form sets m_shoWhereToGo first, except the give-up path of
' GetConnectionDB1.
Partial Public Class FrmWIP
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Saves settings only while chkDefault is shown, then logs the exit, clears
	''' p_shoNeededSearchesIn and closes with route 1.
	''' </summary>
	Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Dim strSQL As String
		Dim strSeeType As String = "2"

		Cursor.Current = Cursors.WaitCursor
		If chkDefault.Visible Then
			' Concatenating the Boolean puts the bare text True or False into the statement, not a
			' quoted value.
			strSQL = "UPDATE Users SET ToDoDefault2 = " & chkDefault.Checked
			' The four checks cover every combination, so the initial "2" is always replaced:
			' judgments only gives 1, both give 2, collections only give 4, neither gives 6.
			If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = False Then strSeeType = "1"
			If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = True Then strSeeType = "2"
			If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = True Then strSeeType = "4"
			If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then strSeeType = "6"
			strSQL = strSQL & ", SeeType2 = '" & strSeeType & "'"
			' The chosen code is also kept in memory for the current database in column 2 of
			' p_strSeeType, so it matches what was just saved.
			p_strSeeType(p_shoDataBase, 2) = strSeeType
			strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
			' Single quotes in the user and online IDs are doubled so they stay inside the quoted
			' SQL literals.
			strSQL = strSQL & " WHERE UserName = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
			strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
			' Records the source line number of this statement; GetFileLineNumber gives 0 when no
			' debug symbols are available.
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
			m_strSQL = strSQL
			WriteOnline()
		End If
		If p_shoMaster = 0 Then
			Dim dtmRightNow As Date
			Dim dtmDeleteDate As Date
			' The stored time is UTC plus one hour while local time is in daylight saving. For
			' example, 14:00 UTC in summer becomes 15:00, and with p_shoDeleteDays = 30 the delete
			' date is 30 days later at 15:00.
			dtmRightNow = Now.ToUniversalTime
			Dim dtmNow As Date = Now
			Dim shoDaylight As Short = 0
			If dtmNow.IsDaylightSavingTime Then shoDaylight = 1
			dtmRightNow = DateAdd(DateInterval.Hour, shoDaylight, dtmRightNow)
			dtmDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, dtmRightNow)
			strSQL = "INSERT INTO DBHistory (AccountNumber,"
			strSQL = strSQL & " UserName, DateIn, DeleteDate, OnlineID"
			strSQL = strSQL & ") VALUES ("
			' The account column holds a fixed marker text rather than a real account number.
			strSQL = strSQL & "'*** Needed Searches - Out'"
			strSQL = strSQL & ", '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
			strSQL = strSQL & ", '" & dtmRightNow & "'"
			strSQL = strSQL & ", '" & dtmDeleteDate & "'"
			strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
			strSQL = strSQL & ");"
			m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
			m_strSQL = strSQL
			WriteOnline()
		End If
		p_shoNeededSearchesIn = False
		m_shoWhereToGo = 1
		Me.Close()
	End Sub

	Private Sub ListBoxes_DoubleClick(ByVal Sender As Object, ByVal e As EventArgs) Handles lstSearch_02.DoubleClick, lstSearch_03.DoubleClick, lstSearch_04.DoubleClick, lstSearch_05.DoubleClick, lstSearch_06.DoubleClick, lstSearch_07.DoubleClick, lstSearch_08.DoubleClick, lstSearch_09.DoubleClick, lstSearch_10.DoubleClick, lstSearch_11.DoubleClick, lstSearch_12.DoubleClick, lstSearch_15.DoubleClick, lstSearch_14.DoubleClick, lstSearch_13.DoubleClick, lstSearch_01.DoubleClick, lstEnlarge.DoubleClick
		Dim strTemp As String
		Dim shoEntries As Short

		' Sender is read late-bound, which works for every handled ListBox. Nothing happens when
		' no item is selected.
		If Sender.SelectedIndex > -1 Then
			Cursor.Current = Cursors.WaitCursor
			' Every list whose current Text equals the chosen line is checked in order, and the
			' last match wins. The number stays 0 if none match, which can happen when the click
			' came from lstEnlarge and no search list shows the same line.
			p_shoWIPSelected = 0
			strTemp = Sender.Text
			If lstSearch_01.Text = strTemp Then p_shoWIPSelected = 1
			If lstSearch_02.Text = strTemp Then p_shoWIPSelected = 2
			If lstSearch_03.Text = strTemp Then p_shoWIPSelected = 3
			If lstSearch_04.Text = strTemp Then p_shoWIPSelected = 4
			If lstSearch_05.Text = strTemp Then p_shoWIPSelected = 5
			If lstSearch_06.Text = strTemp Then p_shoWIPSelected = 6
			If lstSearch_07.Text = strTemp Then p_shoWIPSelected = 7
			If lstSearch_08.Text = strTemp Then p_shoWIPSelected = 8
			If lstSearch_09.Text = strTemp Then p_shoWIPSelected = 9
			If lstSearch_10.Text = strTemp Then p_shoWIPSelected = 10
			If lstSearch_11.Text = strTemp Then p_shoWIPSelected = 11
			If lstSearch_12.Text = strTemp Then p_shoWIPSelected = 12
			If lstSearch_13.Text = strTemp Then p_shoWIPSelected = 13
			If lstSearch_14.Text = strTemp Then p_shoWIPSelected = 14
			If lstSearch_15.Text = strTemp Then p_shoWIPSelected = 15
			Cursor.Current = Cursors.Default

			Dim strID As String
			shoEntries = Val(Microsoft.VisualBasic.Right(strTemp, 1))
			' Drops the last 6 characters, cuts the rest to the trailing part whose length is the
			' position of "####", then strips through each '#' so only the text after the last '#'
			' is left.
			strID = Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - 6)
			strID = Microsoft.VisualBasic.Right(strID, InStr(strID, "####"))
			Do
				strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
			Loop While InStr(strID, "#") <> 0
			' Removes that trailing piece plus 10 more characters from the full line, then keeps
			' the trimmed text after the last '#' in what remains. With no '#', each loop runs
			' once and keeps the whole string.
			strTemp = Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(strID) - 10)
			Do
				strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#")))
			Loop While InStr(strTemp, "#") <> 0
			p_strFindIDNumber = strTemp
			PopDebtorAccounts()
			' One row closes with route 2. Two rows mean a single account follows the first row,
			' so its number is taken and the form closes with route 3. Zero or three or more rows
			' show pnlWhichOne and leave the form open.
			If lstDebtorMainList.Items.Count = 1 Then
				m_shoWhereToGo = 2
				Me.Close()
				Exit Sub
			ElseIf lstDebtorMainList.Items.Count = 2 Then
				CloseConnections()
				' Item 1 is the second row. Its text after the last '#' becomes
				' p_strAccountNumber.
				strTemp = CStr(lstDebtorMainList.Items(1))
				Do
					strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#")))
				Loop While InStr(strTemp, "#") <> 0
				p_strAccountNumber = strTemp
			Else
				Panel3.Visible = False
				pnlWhichOne.BringToFront()
				pnlWhichOne.Visible = True
				Exit Sub
			End If
			Cursor.Current = Cursors.Default
			m_shoWhereToGo = 3
			Me.Close()
		End If
	End Sub

	Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdClose.MouseLeave, cmdReset.MouseLeave, cmdEnlarge1.MouseLeave, cmdEnlarge2.MouseLeave, cmdEnlarge3.MouseLeave, cmdEnlarge9.MouseLeave, cmdEnlarge10.MouseLeave, cmdEnlarge11.MouseLeave, cmdEnlarge12.MouseLeave, cmdEnlarge13.MouseLeave, cmdEnlarge14.MouseLeave, cmdEnlarge15.MouseLeave, cmdEnlarge8.MouseLeave, cmdEnlarge7.MouseLeave, cmdEnlarge6.MouseLeave, cmdEnlarge5.MouseLeave, cmdEnlarge4.MouseLeave, cmdNotEnlarged.MouseLeave, cmdPopQuickCollect.MouseLeave
		' Restores the normal cursor and background colour that the matching MouseMove handler
		' changed.
		Cursor.Current = Cursors.Default
		Sender.BackColor = p_clrBackColorDefault
	End Sub

	Private Sub CommandButtons_MouseMove(ByVal Sender As System.Object, ByVal e As MouseEventArgs) Handles cmdClose.MouseMove, cmdReset.MouseMove, cmdEnlarge1.MouseMove, cmdEnlarge2.MouseMove, cmdEnlarge3.MouseMove, cmdEnlarge9.MouseMove, cmdEnlarge10.MouseMove, cmdEnlarge11.MouseMove, cmdEnlarge12.MouseMove, cmdEnlarge13.MouseMove, cmdEnlarge14.MouseMove, cmdEnlarge15.MouseMove, cmdEnlarge8.MouseMove, cmdEnlarge7.MouseMove, cmdEnlarge6.MouseMove, cmdEnlarge5.MouseMove, cmdEnlarge4.MouseMove, cmdNotEnlarged.MouseMove, cmdPopQuickCollect.MouseMove
		' Highlights whichever button the pointer is over; the colour is set through a late-bound
		' call on Sender.
		Cursor.Current = Cursors.Hand
		Sender.backcolor = p_clrBackColorMove
	End Sub

	Private Sub OnlineSQL()
		Dim lngHere As Long

		' The rewrite is skipped when the current database is flagged with 1 in
		' p_shoUseLocalOnline.
		If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
		' Each loop quotes one bare Boolean literal found outside quotes until none is left. With
		' "A = TRUE" (length 8) the match is at 3, Left keeps "A ", Right keeps 8-3-5 = 0
		' characters, and the result is "A = 'TRUE'". The amount subtracted grows with the pattern
		' length: 5 for TRUE, 6 for FALSE and 7 for "<> FALSE".
		Do
			lngHere = FindOutsideQuotes(m_strSQL, "= TRUE")
			If lngHere > 0 Then
				m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngHere - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngHere - 5)
			End If
		Loop While lngHere <> 0
		Do
			lngHere = FindOutsideQuotes(m_strSQL, ", TRUE")
			If lngHere > 0 Then
				m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngHere - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngHere - 5)
			End If
		Loop While lngHere <> 0
		Do
			lngHere = FindOutsideQuotes(m_strSQL, "= FALSE")
			If lngHere > 0 Then
				m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngHere - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngHere - 6)
			End If
		Loop While lngHere <> 0
		Do
			lngHere = FindOutsideQuotes(m_strSQL, ", FALSE")
			If lngHere > 0 Then
				m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngHere - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngHere - 6)
			End If
		Loop While lngHere <> 0
		Do
			lngHere = FindOutsideQuotes(m_strSQL, "<> FALSE")
			If lngHere > 0 Then
				m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngHere - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngHere - 7)
			End If
		Loop While lngHere <> 0
	End Sub

	Private Sub GetConnection()
		' attempt to connect to the database
		Dim shoAttempts As Short
		' Resume re-runs the failing statement. The first nine failures retry silently and the
		' tenth asks the user. Yes resets the counter for another ten tries; No shows a message,
		' sets route 0 and closes the form.
		On Error GoTo GetConnectionError

		' A Broken connection must be closed before it can be opened again. An already Open
		' connection is left as it is.
		If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
		If m_Connection.State = ConnectionState.Closed Then
			m_Connection.Open()
		End If
		Cursor.Current = Cursors.Default
		Exit Sub
GetConnectionError:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Your local server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	''' <summary>
	''' Same retry scheme as GetConnection for m_ConnectionDB1, but the give-up path closes the form
	''' without setting m_shoWhereToGo and leaves the cursor unchanged on success.
	''' </summary>
	Private Sub GetConnectionDB1()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorDB1

		If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
		If m_ConnectionDB1.State = ConnectionState.Closed Then
			m_ConnectionDB1.Open()
		End If
		Exit Sub

GetConnectionErrorDB1:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Online server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	''' <summary>
	''' Same retry scheme for m_ConnectionDB2. GetConnectionDB3, DB4 and DB5 repeat it for their own
	''' connections, with the same online message.
	''' </summary>
	Private Sub GetConnectionDB2()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorDB2

		If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
		If m_ConnectionDB2.State = ConnectionState.Closed Then
			m_ConnectionDB2.Open()
		End If
		Exit Sub

GetConnectionErrorDB2:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Online server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	Private Sub GetConnectionDB3()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorDB3

		If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
		If m_ConnectionDB3.State = ConnectionState.Closed Then
			m_ConnectionDB3.Open()
		End If
		Exit Sub

GetConnectionErrorDB3:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Online server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	Private Sub GetConnectionDB4()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorDB4

		If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
		If m_ConnectionDB4.State = ConnectionState.Closed Then
			m_ConnectionDB4.Open()
		End If
		Exit Sub

GetConnectionErrorDB4:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Online server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	Private Sub GetConnectionDB5()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorDB5

		If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
		If m_ConnectionDB5.State = ConnectionState.Closed Then
			m_ConnectionDB5.Open()
		End If
		Exit Sub

GetConnectionErrorDB5:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Online server is busy. Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	''' <summary>
	''' Same retry scheme for m_ConnectionW, with the local-server wording and a cursor reset on
	''' success.
	''' </summary>
	Private Sub GetConnectionW()
		' attempt to connect to the database
		Dim shoAttempts As Short
		On Error GoTo GetConnectionErrorW

		If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
		If m_ConnectionW.State = ConnectionState.Closed Then
			m_ConnectionW.Open()
		End If
		Cursor.Current = Cursors.Default
		Exit Sub
GetConnectionErrorW:

		shoAttempts = shoAttempts + 1
		If shoAttempts < 10 Then Resume

		Cursor.Current = Cursors.Default
		Const cstrQuestion As String = "Your local server is busy (W). Do you want to try to reconnect?"
		Const cstrCaption As String = "Server Busy - Retry?"
		Dim lngResult As Integer = MsgBox(cstrQuestion, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), (cstrCaption))

		If lngResult = MsgBoxResult.No Then
			MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
			m_shoWhereToGo = 0
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = Cursors.WaitCursor
			shoAttempts = 0
			Resume
		End If
	End Sub

	''' <summary>
	''' Closes each of the seven connections only when it is Open or Broken. Connections in any
	''' other state are left untouched.
	''' </summary>
	Private Sub CloseConnections()
		If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
		If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
		If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
		If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
		If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
		If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
		If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
	End Sub

	Private Sub CmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

		' Clearing m_shoPopDone before PopulateLists runs lets the lists be filled again. The
		' buttons and filters stay disabled until it returns, so they cannot be clicked during the
		' refill.
		m_shoPopDone = 0
		cmdReset.Enabled = False
		lstWhoAssigned.Enabled = False
		GroupBox3.Enabled = False
		' With both filters off, both are switched back on before repopulating, matching see-type
		' code 2 instead of 6.
		If chkSeeCollections.Checked = False And chkSeeJudgments.Checked = False Then
			chkSeeCollections.Checked = True
			chkSeeJudgments.Checked = True
		End If
		PopulateLists()
		cmdReset.Enabled = True
		lstWhoAssigned.Enabled = True
		GroupBox3.Enabled = True
	End Sub

	Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
		If sender.SelectedIndex > -1 Then
			' Only the last character of the chosen line is used as the database index, so it
			' covers 0 to 9, and a non-digit gives 0 through Val.
			p_shoDataBase = CShort(Val(Microsoft.VisualBasic.Right(sender.Text, 1)))
			Panel1.Visible = False
			' DoEvents lets the hidden Panel1 repaint away before DoOnShow starts its work.
			Application.DoEvents()
			DoOnShow()
		End If
	End Sub

End Class
