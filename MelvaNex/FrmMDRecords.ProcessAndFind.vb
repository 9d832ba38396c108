' Handles the review side of the records form: the date-filter fields, four list boxes of queued
' records, batch statistics and opening several database connections. Entries in lstMain, lstSkip,
' lstCorporation and lstDelete carry a record key after their last "#". The Process routines turn
' each list into one DELETE or UPDATE per entry against the table named in m_strDatabase, then
' clear the list. The statistics button empties and refills the Dana work table, counts Judgment
' and batch rows, and writes counts and percentages into labels. The GetConnection routines retry
' a failed open, then ask the user, and close the form if the user declines.
Imports System.Data.OleDb
Imports System.Drawing.Text
Partial Public Class FrmMDRecords
#Region "Field Changes"
	''' <summary>
	''' Shared by all three date boxes. A blank box is accepted. Anything IsDate rejects shows a
	''' message and puts focus back in the same box. sender is typed Object, so Text and Focus are
	''' resolved by late binding at run time.
	''' </summary>
	Private Sub Dates_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave, txtDateStart.Leave, txtDateEnd.Leave
		If sender.Text = "" Then Exit Sub
		
		If IsDate(sender.text) = False Then
			MsgBox(sender.Text & " is not a valid date")
			sender.focus()
		End If
	End Sub
    ''' <summary>
    ''' Shared by the four radio buttons. A change raises this event for both the button turning off
    ''' and the one turning on, and each branch tests Checked, so the end state follows whichever
    ''' button is selected. Before and After share txtDate and keep its text when switching between
    ''' them. Between uses the start and end boxes. All Dates empties and disables all three.
    ''' </summary>
    Private Sub rdoChanges_CheckedChanged(sender As Object, e As EventArgs) Handles rdoAfter.CheckedChanged, rdoBefore.CheckedChanged, rdoBetween.CheckedChanged, rdoAllDates.CheckedChanged
		
		If rdoAllDates.Checked Then
			txtDate.Text = ""
			txtDateStart.Text = ""
			txtDateEnd.Text = ""
			
			txtDate.Enabled = False
			txtDateStart.Enabled = False
			txtDateEnd.Enabled = False
		End If
		
		If rdoBefore.Checked Or rdoAfter.Checked Then
			txtDate.Enabled = True
			
			txtDateStart.Text = ""
			txtDateEnd.Text = ""
			
			txtDateStart.Enabled = False
			txtDateEnd.Enabled = False
		End If
		
		If rdoBetween.Checked Then
			txtDate.Text = ""
			txtDate.Enabled = False
			
			txtDateStart.Enabled = True
			txtDateEnd.Enabled = True
		End If
		
	End Sub
#End Region
#Region "Processing Modules"
	''' <summary>
	''' Deletes each queued lstDelete record by AutoNumber, one statement per entry, and empties the
	''' list at the end.
	''' </summary>
	Private Sub ProcessDelete()
		Dim X As Long
		Dim strKey As String
		Dim strSQL As String
		
		If lstDelete.Items.Count > 0 Then
			For X = 0 To lstDelete.Items.Count - 1
				Label8.Text = "Delete " & X + 1 & " OF " & lstDelete.Items.Count
				' DoEvents repaints the progress label, and it also processes pending clicks, so
				' other handlers on this form can run mid-loop and shrink the list; the loop then
				' stops at its new end.
				System.Windows.Forms.Application.DoEvents()
				If X >= lstDelete.Items.Count Then Exit For
				strKey = lstDelete.Items.Item(X)
				' Keeps only the text after the last "#": "Smith#12#345" becomes "12#345", then
				' "345". With no "#", InStr returns 0, Right keeps the whole string and the loop
				' ends after one pass.
				Do 
					strKey = Strings.Right(strKey, Len(strKey) - InStr(strKey, "#"))
				Loop While InStr(strKey, "#") <> 0
				' The table name from m_strDatabase is joined into the SQL text; only the key is
				' passed as a parameter.
				strSQL = "DELETE FROM " & m_strDatabase
                strSQL += " WHERE AutoNumber = ?;"
				If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
				' If the connection still cannot be opened, the routine leaves before the final
				' Clear, so the list, including entries already deleted, stays on screen.
				If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
				m_commandMD.CommandText = strSQL
				' Clearing before and after means each use of the shared command carries only this
				' one positional parameter.
				m_commandMD.Parameters.Clear()
				m_commandMD.Parameters.AddWithValue("?", strKey)
				m_commandMD.ExecuteNonQuery()
				m_commandMD.Parameters.Clear()
				
			Next 
		End If
		
		lstDelete.Items.Clear()
	End Sub
	''' <summary>
	''' Marks each lstSkip record as skipped and sets CorporationRecord to False, so the two flags
	''' never end up both True from these routines; ProcessCorporation sets the reverse pair.
	''' </summary>
	Private Sub ProcessSkip()
		Dim X As Long
		Dim strKey As String
		Dim strSQL As String
		
		
		If lstSkip.Items.Count > 0 Then
			For X = 0 To lstSkip.Items.Count - 1
                Label8.Text = "Skipping " & X + 1 & " OF " & lstSkip.Items.Count
				System.Windows.Forms.Application.DoEvents()
				If X >= lstSkip.Items.Count Then Exit For
				strKey = lstSkip.Items.Item(X)
				Do 
					strKey = Strings.Right(strKey, Len(strKey) - InStr(strKey, "#"))
				Loop While InStr(strKey, "#") <> 0
				
				strSQL = "UPDATE " & m_strDatabase
                strSQL += " SET SkipRecord = 'True'"
                strSQL += ", CorporationRecord = 'False'"
                strSQL += " WHERE AutoNumber = ?;"
				If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
				If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
				m_commandMD.CommandText = strSQL
				m_commandMD.Parameters.Clear()
				m_commandMD.Parameters.AddWithValue("?", strKey)
				m_commandMD.ExecuteNonQuery()
				m_commandMD.Parameters.Clear()
				
			Next 
		End If
		
		lstSkip.Items.Clear()
	End Sub
	''' <summary>
	''' Mirror of ProcessSkip: CorporationRecord becomes True and SkipRecord False for each listed
	''' key, then the list is emptied.
	''' </summary>
	Private Sub ProcessCorporation()
		Dim X As Long
		Dim strKey As String
		Dim strSQL As String
		
		
		If lstCorporation.Items.Count > 0 Then
			For X = 0 To lstCorporation.Items.Count - 1
                Label8.Text = "Skipping Corporation " & X + 1 & " OF " & lstCorporation.Items.Count
                System.Windows.Forms.Application.DoEvents()
				If X >= lstCorporation.Items.Count Then Exit For
				strKey = lstCorporation.Items.Item(X)
				Do 
					strKey = Strings.Right(strKey, Len(strKey) - InStr(strKey, "#"))
				Loop While InStr(strKey, "#") <> 0
				
				strSQL = "UPDATE " & m_strDatabase
                strSQL += " SET CorporationRecord = 'True'"
                strSQL += ", SkipRecord = 'False'"
                strSQL += " WHERE AutoNumber = ?;"
				If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
				If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
				m_commandMD.CommandText = strSQL
				m_commandMD.Parameters.Clear()
				m_commandMD.Parameters.AddWithValue("?", strKey)
				m_commandMD.ExecuteNonQuery()
				m_commandMD.Parameters.Clear()
				
			Next 
		End If
		
        lstCorporation.Items.Clear()
	End Sub
	Private Sub cmdProcessSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessSkip.Click
		
		ProcessSkip()
		
	End Sub
	Private Sub cmdProcessDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessDelete.Click
		
		ProcessDelete()
		
	End Sub
	''' <summary>
	''' The three side lists are written first, then the fields are disabled and cleared. Only then
	''' are the records still in lstMain marked done, with both the Skip and Corporation flags reset
	''' to False. A failed connection in this loop exits before lstMain is cleared.
	''' </summary>
	Private Sub cmdProcDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcDone.Click
		Dim X As Long
		Dim strKey As String
        Dim strSQL As String
		
		ProcessDelete()
		ProcessSkip()
		ProcessCorporation()
		DisableFields()
		ClearFields()
		
		If lstMain.Items.Count > 0 Then
			For X = 0 To lstMain.Items.Count - 1
                Label8.Text = "Skipping " & X + 1 & " OF " & lstMain.Items.Count
				System.Windows.Forms.Application.DoEvents()
				If X >= lstMain.Items.Count Then Exit For
				strKey = lstMain.Items.Item(X)
				Do 
					strKey = Strings.Right(strKey, Len(strKey) - InStr(strKey, "#"))
				Loop While InStr(strKey, "#") <> 0
				
				strSQL = "UPDATE " & m_strDatabase
                strSQL += " SET ProcDone = 'True'"
                strSQL += ", SkipRecord = 'False'"
                strSQL += ", CorporationRecord = 'False'"
                strSQL += " WHERE AutoNumber = ?;"
				If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
				If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
				m_commandMD.CommandText = strSQL
				m_commandMD.Parameters.Clear()
				m_commandMD.Parameters.AddWithValue("?", strKey)
				m_commandMD.ExecuteNonQuery()
				m_commandMD.Parameters.Clear()
                Next
			lstMain.Items.Clear()
		End If
	End Sub
	''' <summary>
	''' Moves the selected entry from lstCorporation back to lstMain and disables the button. Remove
	''' matches by text, so with duplicate entries the first equal item is removed.
	''' </summary>
	Private Sub cmdMain2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMain2.Click
		
		If lstCorporation.SelectedIndex > -1 Then
			lstMain.Items.Add(lstCorporation.Text)
			lstCorporation.Items.Remove(lstCorporation.Text)
			cmdMain2.Enabled = False
		End If
	End Sub
	Private Sub cmdProcessCorporation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessCorporation.Click
		ProcessCorporation()
	End Sub
	''' <summary>
	''' Moves the selected lstMain entry into lstCorporation, where ProcessCorporation picks it up.
	''' </summary>
	Private Sub cmdCorporate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCorporate.Click
		If lstMain.SelectedIndex > -1 Then
			lstCorporation.Items.Add(lstMain.Text)
			lstMain.Items.Remove(lstMain.Text)
		End If
	End Sub
	''' <summary>
	''' A batch number containing an apostrophe is rejected: the box is emptied and focus returns to
	''' it.
	''' </summary>
	Private Sub txtBatchNumber_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBatchNumber.Leave
		
		If InStr(txtBatchNumber.Text, "'") > 0 Then
			MsgBox("You can not have a ( ' ) in your batch number!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            txtBatchNumber.Text = ""
            txtBatchNumber.Focus()
		End If
	End Sub
	''' <summary>
	''' Sets the shared m_shoProcess value to 2 before ProcessToMailMerge runs, so that routine runs
	''' with the value already in place.
	''' </summary>
	Private Sub cmdHank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGarrinix.Click
		m_shoProcess = 2
		ProcessToMailMerge()
	End Sub
    Private Sub cmdStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStats.Click
        Panel4.Visible = True
    End Sub
    Private Sub cmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHide.Click
        Panel4.Visible = False
    End Sub
    ''' <summary>
    ''' Builds statistics for the batch in txtBatchSearch. Steps 1 and 2 run only while m_shoDone is
    ''' 0, and the end of this routine sets it to 1. So only the first search on this form instance
    ''' fills lblPercent and lblPercent1; later searches leave those two labels as they were. The
    ''' counters are Short, so any count above 32767 raises an overflow exception.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Dim i As Double
        Dim strSQL As String
        Dim intOut As Short
        Dim intSkip As Short
        Dim intBad As Short
        Dim intNumber As Short
        Dim lngCounter As Long
        Dim intTotal As Short
        Dim strCreditor As String
        Dim strAcctNum As String
        Dim intReturned As Short
        Dim intLetters As Short
        Dim strRecover As String = p_strHankID
        Dim intPaulCont As Short
        Dim intScrubCount As Short = 7
        Dim strScrub(intScrubCount) As Short

        For lngCounter = 1 To intScrubCount
            strScrub(lngCounter) = 500
        Next
        strScrub(1) = 1100
        strScrub(4) = 0
        strScrub(7) = 1000

        ' The trimmed text is written back. A box that is blank after trimming exits before the
        ' Dana table is touched.
        txtBatchSearch.Text = Trim(txtBatchSearch.Text)

        If txtBatchSearch.Text = "" Then Exit Sub

        intReturned = 0
        ' Dana is emptied on each run so step 1 collects creditors from zero rows.
        strSQL = "DELETE FROM Dana WHERE Autonumber > 0;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        If m_ConnectionW.State <> ConnectionState.Open Then Exit Sub
        m_commandW.CommandText = strSQL
        m_commandW.ExecuteNonQuery()

        If m_shoDone = 0 Then
            strSQL = "SELECT CaseNumber FROM " & m_strDatabase
            strSQL += " WHERE ContractSent = 'True';"
            If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
            If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
            m_recSelectStats.Clear()
            Call m_daDataAdapter.Fill(m_recSelectStats)
            If m_recSelectStats.Rows.Count > 0 Then
                For lngCounter = 0 To m_recSelectStats.Rows.Count - 1
                    lblCounter.Text = "Processing: Step 1:  " & lngCounter + 1 & "  of  " & m_recSelectStats.Rows.Count
                    System.Windows.Forms.Application.DoEvents()
                    ' For each case with ContractSent True, looks up its CreditorID in Judgment,
                    ' limited to OnlineID p_strHankID. Quotes are doubled so an apostrophe in
                    ' either value stays inside the SQL literal.
                    strAcctNum = Trim(m_recSelectStats.Rows(lngCounter).Item("CaseNumber").ToString)
                    strSQL = "SELECT CreditorID FROM Judgment"
                    strSQL += " WHERE AccountNumber = '" & strAcctNum.Replace("'", "''") & "'"
                    strSQL += " AND OnlineID = '" & strRecover.Replace("'", "''") & "';"
                    ' ReadDataDB gets its inputs through m_strSQL, m_strWhichRead and
                    ' m_strErrorLine, set just before the call. Afterwards the code reads
                    ' m_recSelectJ, the table matching the "J" tag. m_strErrorLine holds the
                    ' current source line number, which is 0 when debug symbols are unavailable.
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "J"
                    Call ReadDataDB()
                    If m_recSelectJ.Rows.Count > 0 Then
                        strCreditor = Trim(m_recSelectJ.Rows(0).Item("CreditorID").ToString)
                        ' Only the first matching Judgment row is used per case, and blank
                        ' creditor IDs are not inserted.
                        If strCreditor > "" Then
                            strSQL = "INSERT INTO Dana (CreditorID"
                            strSQL += ") VALUES (?"
                            strSQL += ");"
                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                            m_commandW.CommandText = strSQL
                            m_commandW.Parameters.Clear()
                            m_commandW.Parameters.AddWithValue("?", strCreditor)
                            m_commandW.ExecuteNonQuery()
                            m_commandW.Parameters.Clear()
                        End If
                    End If
                Next
                ' DISTINCT collapses creditors shared by several cases, so each creditor's
                ' accounts are counted once in step 2. For example, three cases for creditor A and
                ' one for B give two rows and two count queries.
                strSQL = "SELECT DISTINCT CreditorID FROM Dana;"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionW)
                m_recSelectW.Clear()
                Call m_daDataAdapter.Fill(m_recSelectW)
                If m_recSelectW.Rows.Count > 0 Then
                    For lngCounter = 0 To m_recSelectW.Rows.Count - 1
                        lblCounter.Text = "Processing: Step 2:  " & lngCounter + 1 & "  of  " & m_recSelectW.Rows.Count
                        System.Windows.Forms.Application.DoEvents()
                        strCreditor = Trim(m_recSelectW.Rows(lngCounter).Item("CreditorID").ToString)
                        strSQL = "SELECT AccountNumber FROM Judgment"
                        strSQL += " WHERE CreditorID = '" & strCreditor.Replace("'", "''") & "'"
                        strSQL += " AND Purged = False"
                        strSQL += " AND OnlineID = '" & strRecover.Replace("'", "''") & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strWhichRead = "J1"
                        Call ReadDataDB()
                        ' intLetters adds up the non-purged Judgment accounts for every distinct
                        ' creditor found in step 1.
                        intLetters += m_recSelectJ1.Rows.Count
                    Next
                End If
            End If
        End If

        ' Runs on every search: counts accounts held by 'Holding J' with sub-status 'Contract
        ' Out-S' into intPaulCont. intTotal is intLetters minus that count; for example, 120
        ' letters with 30 still out gives 90.
        strSQL = "SELECT AccountNumber FROM Judgment"
        strSQL += " WHERE WhoAssigned = 'Holding J'"
        strSQL += " AND AccountSubStatus = 'Contract Out-S'"
        strSQL += " AND OnlineID = '" & strRecover.Replace("'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "J2"
        Call ReadDataDB()
        intPaulCont = m_recSelectJ2.Rows.Count

        intTotal = intLetters - intPaulCont

        ' From here the counts are limited to the searched batch, passed as a parameter: contracts
        ' sent (intOut), FutureScrub rows (intSkip), and FutureScrub rows whose Notes text is
        ' non-empty (intBad).
        strSQL = "SELECT CaseNumber FROM " & m_strDatabase
        strSQL += " WHERE ContractSent = 'True' AND BatchNumber = ?;"

        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
        If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtBatchSearch.Text)
        m_recSelectStats.Clear()
        Call m_daDataAdapter.Fill(m_recSelectStats)
        intOut = m_recSelectStats.Rows.Count

        strSQL = "SELECT AutoNumber FROM " & m_strDatabase
        strSQL += " WHERE FutureScrub = 'True' AND BatchNumber = ?;"

        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtBatchSearch.Text)
        m_recSelectSkip.Clear()
        Call m_daDataAdapter.Fill(m_recSelectSkip)

        strSQL = "SELECT AutoNumber FROM " & m_strDatabase
        strSQL += " WHERE FutureScrub = 'True' AND BatchNumber = ? AND Notes > '';"

        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtBatchSearch.Text)
        m_recSelectBad.Clear()
        Call m_daDataAdapter.Fill(m_recSelectBad)

        intSkip = m_recSelectSkip.Rows.Count
        intBad = m_recSelectBad.Rows.Count
        ' intNumber is the FutureScrub rows without notes. lblSkip shows the with-notes count and
        ' lblBad shows the rest. For example, 40 FutureScrub rows with 15 noted give 15 and 25.
        intNumber = intSkip - intBad

        ' The labels start at 0%. Each one is overwritten below only when both the divisor and its
        ' count are positive.
        lblOut.Text = "The Number Of Contracts Out For This Batch Number Is:  " & intOut & "  -  The Percent is:  0%"
        lblSkip.Text = "The Number Of 'Scrub in Future' (Bad Accounts):  " & intBad & "  -  The Percent is:  0%"
        lblBad.Text = "The Number Of 'Scrub in Future' (Bad Addresses):  " & intNumber & "  -  The Percent is:  0%"

        If m_shoDone = 0 Then
            lblPercent.Text = "The Number Of Contracts Returned:  0 out of 0  -  Contracts Still Out: 0  -  Return Rate:  0%"
            lblPercent1.Text = "Contracts Mailed Per 0 Solicitations: 0%  -  Contracts Returned Based On Letters Mailed:  0%"
        End If

        ' Val reads the leading number, so "200 letters" gives 200, while text without leading
        ' digits gives 0 and leaves every percentage at 0%. For example, i = 200 and intOut = 50
        ' show FormatPercent(0.25, 2), which is 25.00%.
        i = Val(TextBox2.Text)


        If i > 0 And intOut > 0 Then
            lblOut.Text = "The Number Of Contracts Out For This Batch Number Is:  " & intOut & "  -  The Percent is:  " & FormatPercent(intOut / i, 2)
        End If
        If i > 0 And intBad > 0 Then
            lblSkip.Text = "The Number Of 'Scrub in Future' (Bad Accounts):  " & intBad & "  -  The Percent is:  " & FormatPercent(intBad / i, 2)
        End If
        If i > 0 And intNumber > 0 Then
            lblBad.Text = "The Number Of 'Scrub in Future' (Bad Addresses):  " & intNumber & "  -  The Percent is:  " & FormatPercent(intNumber / i, 2)
        End If
        If m_shoDone = 0 Then
            ' Each ratio is guarded by If, so a zero divisor shows "0%" instead of dividing by
            ' zero.
            lblPercent.Text = "The Number Of Contracts Returned:  " & intTotal & " out of " & intLetters & "  -  Contracts Still Out: " & intPaulCont & "  -  Return Rate:  " & If(intLetters > 0, FormatPercent(intTotal / intLetters, 2), "0%")
            lblPercent1.Text = "Contracts Mailed Per " & intReturned & " Solicitations: " & If(intReturned > 0, FormatPercent(intLetters / intReturned, 2), "0%") & "  -  Contracts Returned Based On Letters Mailed:  " & If(intReturned > 0, FormatPercent(intTotal / intReturned, 2), "0%")
        End If

        m_shoDone = 1
        lblCounter.Visible = False

    End Sub
#End Region
#Region "Connections"
	''' <summary>
	''' Opens m_Connection. A Broken connection is closed first because Open only works from the
	''' Closed state. On failure the handler uses Resume to retry the statement that failed, then
	''' asks the user. No sets p_shoCloseOut and closes the form; Yes retries under a wait cursor.
	''' </summary>
	Private Sub GetConnection()
		
		On Error GoTo Err_Connect
		
		If m_Connection.State = ConnectionState.Broken Then
			m_Connection.Close()
		End If
		
		If m_Connection.State = ConnectionState.Closed Then
			m_Connection.Open()
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default
		Exit Sub
		
Err_Connect: 
		
		' Once p_shoCloseOut is 1 the form is already closing, so further failures return without
		' prompting again.
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		' Here intCycle is a plain local, unlike the Static counters in the DB routines below.
		Dim intCycle As Short
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default
		
		Dim intReturn As MsgBoxResult
		intReturn = MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
		
		If intReturn = MsgBoxResult.No Then
			MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Resume 
		End If
		
	End Sub
	''' <summary>
	''' Same open-with-retry scheme for m_ConnectionDB1, with the online wording. The counter keeps
	''' its value across Resume and across calls. Failures 1 to 9 retry silently and the 10th
	''' prompts. Because the counter resets only on success, after a Yes every further failure
	''' prompts at once until an open succeeds.
	''' </summary>
	Private Sub GetConnectionDB1()
		
		On Error GoTo Err_Connect
		' Static keeps the count across Resume; it is reset once Open succeeds.
		Static intCycle As Short
		
		If m_ConnectionDB1.State = ConnectionState.Broken Then
			m_ConnectionDB1.Close()
		End If
		
		If m_ConnectionDB1.State = ConnectionState.Closed Then
			m_ConnectionDB1.Open()
		End If
		' Reached only when no error escaped, so the next call starts counting failures from zero.
		intCycle = 0
		
		Exit Sub
		
Err_Connect: 
		
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If

        Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim intReturn As MsgBoxResult = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
		
		If intReturn = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
		Else
			Cursor.Current = System.Windows.Forms.Cursors.AppStarting
			Resume 
		End If
		
	End Sub
	''' <summary>
	''' Same scheme as GetConnectionDB1 for m_ConnectionDB2. Its own Static counter keeps failures
	''' here separate from the other connections.
	''' </summary>
	Private Sub GetConnectionDB2()
		
		On Error GoTo Err_Connect
		Static intCycle As Short
		
		If m_ConnectionDB2.State = ConnectionState.Broken Then
			m_ConnectionDB2.Close()
		End If
		
		If m_ConnectionDB2.State = ConnectionState.Closed Then
			m_ConnectionDB2.Open()
		End If
		intCycle = 0
		
		Exit Sub
		
Err_Connect: 
		
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim intReturn As MsgBoxResult = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
		
		If intReturn = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
		Else
            Cursor.Current = System.Windows.Forms.Cursors.AppStarting
			Resume 
		End If
		
	End Sub
	''' <summary>
	''' Same scheme as GetConnectionDB1 for m_ConnectionDB3, with a separate failure counter.
	''' </summary>
	Private Sub GetConnectionDB3()
		
		On Error GoTo Err_Connect
		Static intCycle As Short
		
		If m_ConnectionDB3.State = ConnectionState.Broken Then
			m_ConnectionDB3.Close()
		End If
		
		If m_ConnectionDB3.State = ConnectionState.Closed Then
			m_ConnectionDB3.Open()
		End If
		intCycle = 0
		
		Exit Sub
		
Err_Connect: 
		
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim intReturn As MsgBoxResult = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
		
		If intReturn = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
		Else
            Cursor.Current = System.Windows.Forms.Cursors.AppStarting
			Resume 
		End If
		
	End Sub
	''' <summary>
	''' Same scheme as GetConnectionDB1 for m_ConnectionDB4, with a separate failure counter.
	''' </summary>
	Private Sub GetConnectionDB4()
		
		On Error GoTo Err_Connect
		Static intCycle As Short
		
		If m_ConnectionDB4.State = ConnectionState.Broken Then
			m_ConnectionDB4.Close()
		End If
		
		If m_ConnectionDB4.State = ConnectionState.Closed Then
			m_ConnectionDB4.Open()
		End If
		intCycle = 0
		
		Exit Sub
		
Err_Connect: 
		
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim intReturn As MsgBoxResult = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")

        If intReturn = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
		Else
            Cursor.Current = System.Windows.Forms.Cursors.AppStarting
			Resume 
		End If
		
	End Sub
	''' <summary>
	''' Same scheme as GetConnectionDB1 for m_ConnectionDB5. A No answer here also sets
	''' p_shoCloseOut, which silences the error handlers of every connection routine in this file.
	''' </summary>
	Private Sub GetConnectionDB5()
		
		On Error GoTo Err_Connect
		Static intCycle As Short
		
		If m_ConnectionDB5.State = ConnectionState.Broken Then
			m_ConnectionDB5.Close()
		End If
		
		If m_ConnectionDB5.State = ConnectionState.Closed Then
			m_ConnectionDB5.Open()
		End If
		intCycle = 0
		
		Exit Sub
		
Err_Connect: 
		
		If p_shoCloseOut = 1 Then
			Exit Sub
		End If
		
		intCycle = intCycle + 1
		
		If intCycle < 10 Then
			Resume 
		End If
		
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim intReturn As MsgBoxResult = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
		
		If intReturn = MsgBoxResult.No Then
			MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
			p_shoCloseOut = 1
			Me.Close()
			Exit Sub
        Else
            Cursor.Current = System.Windows.Forms.Cursors.AppStarting
			Resume 
		End If
		
	End Sub
#End Region
End Class
