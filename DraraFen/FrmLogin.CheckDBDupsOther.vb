' Removes duplicate rows from DraraFen's main database tables while the login form shows progress,
' and supplies the small query helpers that the form's code relies on. CheckDBDupsOther runs two
' kinds of pass. First, for each OnlineID found in Judgment, it walks four account tables and
' keeps the first row for each account or ID number. Then, for Status, UserDebtPools, DebtPools,
' DefinedFields and Expenses, it keeps one row per distinct key combination. Every query goes
' through the shared m_strSQL field: the caller sets it, then calls WriteMain or a ReadMainN or
' ReadHistoryN helper, and each helper refills its own DataTable. The progress fields
' m_shoStatusBar and m_shoStartCount are form fields, so their values carry across calls.
Imports System.Data.OleDb

Partial Public Class FrmLogin
   Inherits System.Windows.Forms.Form

	''' <summary>
	''' Deletes rows outright with no confirmation. If Judgment yields no OnlineID at all, the
	''' method returns before any table is checked, including the five tables handled after the
	''' per-OnlineID loop.
	''' </summary>
	Private Sub CheckDBDupsOther()
		' ---------------------------------------------------------------------------------------------------
		' This module checks for duplicate records in DraraFen's database
		' ---------------------------------------------------------------------------------------------------
      Dim strSQL As String
      Dim lngX As Long
      Dim lngI As Long
      Dim lngRecordCount As Long
      Dim intDup As Short
      Dim strDupName As String
      ' After the ReDim below this holds the Judgment OnlineIDs at indices 1 and up. The later
      ' single-table passes reuse slot 1 as scratch for the OnlineID of the current row.
      Dim strDupArray(10) As String
      Dim strValue As String
      Dim lngDupCount As Long
		Dim strDeleteAccount As String
      Dim shoDeleteCount As Short
      ' Table names are 1-based to match the inner loop counter. The loop reads indices 1 to 4:
      ' indices 1 and 2 are keyed by AccountNumber, and 3 and 4 by IDNumber.
      Dim strArray(5) As String

		strArray(1) = "Judgment"
		strArray(2) = "Payment1"
		strArray(3) = "Creditors"
		strArray(4) = "Debtors"
		strArray(5) = "DebtorsOther"

		intDup = 1

		strSQL = "SELECT DISTINCT OnlineID FROM Judgment;"
      ' Stores the source line number of this statement next to m_strSQL before the query runs.
      ' StackFrame reports 0 when no symbol information is available.
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()

      ' The number of distinct OnlineIDs becomes the count of the outer delete loop, one pass per
      ' OnlineID.
      shoDeleteCount = m_recSelectMain9.Rows.Count

      If m_recSelectMain9.Rows.Count > 0 Then
			' ReDim to Count gives Count+1 slots, so index 0 stays unused and the IDs fill
			' 1..Count. For example, 3 distinct IDs land in slots 1, 2 and 3, which matches the
			' outer loop running 1 To shoDeleteCount.
			ReDim strDupArray(m_recSelectMain9.Rows.Count)
			For lngI = 0 To m_recSelectMain9.Rows.Count - 1
            strDupArray(lngI + 1) = Trim(m_recSelectMain9.Rows(lngI)("OnlineID").ToString)
			Next lngI
      End If

      ' With no OnlineIDs there is nothing to scan, and the later Status through Expenses passes
      ' are skipped as well.
      If shoDeleteCount = 0 Then
         Exit Sub
      End If

      ' Start delete duplicate records sequence
      For lngRecordCount = 1 To shoDeleteCount
         ' Advances the displayed step once per OnlineID. m_shoEndCount must already account for
         ' these steps plus the five table passes below.
         m_shoStartCount = m_shoStartCount + 1
         m_shoStatusBar = m_shoStatusBar + 1
         ' Wraps instead of clamping, so the bar cycles: with m_shoBarMax at 100, a value of 100
         ' becomes 101 and then resets to 0. This keeps ProgressBar1.Value within range, provided
         ' m_shoBarMax does not exceed the bar's Maximum.
         If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
         End If
         ProgressBar1.Value = m_shoStatusBar
         ProgressBar1.Refresh()
         Cursor.Current = Cursors.WaitCursor
         ' DoEvents lets the form repaint and process input during the long scan. It also means UI
         ' events can run between these steps.
         Application.DoEvents()

			' Covers Judgment, Payment1, Creditors and Debtors for the current OnlineID.
			For lngI = 1 To 4
				m_shoStatusBar = m_shoStatusBar + 1
				If m_shoStatusBar > m_shoBarMax Then
					m_shoStatusBar = 0
				End If

				ProgressBar1.Value = m_shoStatusBar
				ProgressBar1.Refresh()
				Cursor.Current = Cursors.WaitCursor
				Application.DoEvents()

				' Clear list listbox
				lstAccounts.Items.Clear()

				' Setup SQL statement
				If lngI < 3 Then
					' lstAccounts, cleared just above, serves as the seen-set of keys. Duplicates
					' are therefore detected only within one table for one OnlineID, never across
					' tables or IDs.
					strSQL = "SELECT AutoNumber, AccountNumber FROM " & strArray(lngI)
				Else
					strSQL = "SELECT AutoNumber, IDNumber FROM " & strArray(lngI)
				End If

            ' Doubles single quotes so an OnlineID containing an apostrophe stays inside the SQL
            ' string literal.
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(strDupArray(lngRecordCount), "'", "''") & "';"

				' Write selected records to listbox
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
               ' Reopens the main connection only when it is closed or broken, so the connection
               ' is reused across iterations.
               GetConnection()
            End If
            ' Fill copies the selected rows into m_recSelectDups in memory, so the deletes issued
            ' inside the row loop below do not change the rows being walked.
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
            m_recSelectDups.Clear()
            m_daDataAdapter.Fill(m_recSelectDups)

            ' Verify records
            If m_recSelectDups.Rows.Count > 0 Then
               For lngX = 0 To m_recSelectDups.Rows.Count - 1
                  ' Shows the step number and the position within this table's rows for the
                  ' current OnlineID.
                  LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectDups.Rows.Count
                  Application.DoEvents()

                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  ' Process records
                  If lngI < 3 Then
                     ' Judgment and Payment1 are compared on AccountNumber, and Creditors and
                     ' Debtors on IDNumber. Values are trimmed, so "A1 " and "A1" count as the
                     ' same key.
                     strDupName = Trim(m_recSelectDups.Rows(lngX)("AccountNumber").ToString)
                  Else
                     strDupName = Trim(m_recSelectDups.Rows(lngX)("IDNumber").ToString)
                  End If
                  ' AutoNumber identifies the exact row to delete if this key turns out to be a
                  ' repeat.
                  strDeleteAccount = Trim(m_recSelectDups.Rows(lngX)("AutoNumber").ToString)

                  ' Linear search of the keys seen so far. The first row with a given key is kept
                  ' and every later row with the same key is deleted. For example, rows (5,A),
                  ' (7,B), (9,A) add A and B to the list and delete AutoNumber 9.
                  If lstAccounts.Items.Count > 0 Then
                     intDup = 0
                     ' Starting at -1 lets the first increment test item 0. The loop stops at the
                     ' last item or at the first match.
                     lngDupCount = -1
                     Do
                        lngDupCount = lngDupCount + 1
                        strValue = lstAccounts.Items(lngDupCount)
                        If strValue = strDupName Then
                           intDup = 1
                        End If
                     Loop Until lngDupCount = lstAccounts.Items.Count - 1 Or intDup = 1


                     If intDup = 0 Then
                        lstAccounts.Items.Add(strDupName)
                     End If

							' Delete duplicate records
							If intDup = 1 Then
								' Setup SQL statement
								strSQL = "DELETE FROM " & strArray(lngI)
								' The AutoNumber is inserted unquoted as a number. The delete is
								' also restricted to the current OnlineID.
								strSQL = strSQL & " WHERE AutoNumber = " & strDeleteAccount
                        strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(lngRecordCount), "'", "''") & "';"


                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        ' WriteMain runs the statement just placed in m_strSQL.
                        WriteMain()
                     End If   ' If intDup = 1 Then
                  Else
                     ' The first row of a table has nothing to compare against, so its key is
                     ' simply recorded.
                     lstAccounts.Items.Add(strDupName)
                  End If
               Next lngX
            End If   ' If m_recSelectDups.Rows.Count > 0 Then

         Next lngI


      Next lngRecordCount
      ' End delete duplicate records sequence

      ' Check Status information
      strSQL = "SELECT DISTINCT StatusName, StatusType, OnlineID"
      ' Status pass: DISTINCT yields one row per StatusName, StatusType and OnlineID combination,
      ' and each combination is then reduced to a single row.
      strSQL = strSQL & " FROM Status;"
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()
      ' Each of the five single-table passes counts as one step, whether or not it finds rows.
      m_shoStartCount = m_shoStartCount + 1
      If m_recSelectMain9.Rows.Count > 0 Then
         For lngX = 0 To m_recSelectMain9.Rows.Count - 1
            LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectMain9.Rows.Count
            Application.DoEvents()

            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
               m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Process records
            strValue = Trim(m_recSelectMain9.Rows(lngX)("StatusName").ToString)
            strDupName = Trim(m_recSelectMain9.Rows(lngX)("StatusType").ToString)
            ' Slot 1 of strDupArray is reused for this row's OnlineID, because the Judgment ID
            ' list is no longer read after the first loop.
            strDupArray(1) = Trim(m_recSelectMain9.Rows(lngX)("OnlineID").ToString)

            ' Setup SQL statment
            strSQL = "SELECT AutoNumber FROM Status WHERE"
            ' All three trimmed values are quoted and escaped, and then matched exactly to find
            ' every row sharing this combination.
            strSQL = strSQL & " StatusName = '" & Replace(strValue, "'", "''") & "'"
            strSQL = strSQL & " AND StatusType = '" & Replace(strDupName, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(1), "'", "''") & "'"
            strSQL = strSQL & ";"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' ReadMain8 is used here because ReadMain9 would clear m_recSelectMain9, which the
            ' outer loop is still iterating.
            ReadMain8()

            ' Row 0 is kept and rows 1 onward are deleted. For example, AutoNumbers returned as 4,
            ' 8, 12 delete 8 and 12. With no ORDER BY, the surviving row is whichever one the
            ' database returns first.
            If m_recSelectMain8.Rows.Count > 1 Then
               For lngI = 1 To m_recSelectMain8.Rows.Count - 1
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  strDeleteAccount = Trim(m_recSelectMain8.Rows(lngI)("AutoNumber").ToString)
                  ' Deletes by AutoNumber alone, since it already picks out one row of this table.
                  strSQL = "DELETE FROM Status WHERE AutoNumber = " & strDeleteAccount & ";"
                  m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                  m_strSQL = strSQL
                  WriteMain()
               Next lngI
            End If
         Next lngX
         ' End delete duplicate records sequence
      End If

      ' Check User Pool information
      strSQL = "SELECT DISTINCT UserName, DebtPool, OnlineID"
      ' UserDebtPools pass, following the Status pattern and keyed on UserName, DebtPool and
      ' OnlineID.
      strSQL = strSQL & " FROM UserDebtPools;"
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()
      m_shoStartCount = m_shoStartCount + 1
      If m_recSelectMain9.Rows.Count > 0 Then
         For lngX = 0 To m_recSelectMain9.Rows.Count - 1
            LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectMain9.Rows.Count
            Application.DoEvents()

            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
               m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Process records
            strDupName = Trim(m_recSelectMain9.Rows(lngX)("UserName").ToString)
            strValue = Trim(m_recSelectMain9.Rows(lngX)("DebtPool").ToString)
            strDupArray(1) = Trim(m_recSelectMain9.Rows(lngX)("OnlineID").ToString)

            ' Setup SQL statment
            strSQL = "SELECT AutoNumber FROM UserDebtPools WHERE"
            strSQL = strSQL & " UserName = '" & Replace(strDupName, "'", "''") & "'"
            strSQL = strSQL & " AND DebtPool = '" & Replace(strValue, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(1), "'", "''") & "'"
            strSQL = strSQL & ";"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' Uses the separate m_recSelectMain8 table for the same reason as in the Status pass.
            ReadMain8()

            ' Keeps the first returned row for each UserName, DebtPool and OnlineID combination
            ' and deletes the rest.
            If m_recSelectMain8.Rows.Count > 1 Then
               For lngI = 1 To m_recSelectMain8.Rows.Count - 1
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  strDeleteAccount = Trim(m_recSelectMain8.Rows(lngI)("AutoNumber").ToString)
                  strSQL = "DELETE FROM UserDebtPools WHERE AutoNumber = " & strDeleteAccount & ";"
                  m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                  m_strSQL = strSQL
                  WriteMain()
               Next lngI
            End If
         Next lngX
         ' End delete duplicate records sequence
      End If

      ' Check Debt Pools information
      strSQL = "SELECT DISTINCT DebtPool, OnlineID"
      ' DebtPools pass, keyed on DebtPool and OnlineID.
      strSQL = strSQL & " FROM DebtPools;"
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()
      m_shoStartCount = m_shoStartCount + 1
      If m_recSelectMain9.Rows.Count > 0 Then
         For lngX = 0 To m_recSelectMain9.Rows.Count - 1
            LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectMain9.Rows.Count
            Application.DoEvents()

            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
               m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Process records
            strValue = Trim(m_recSelectMain9.Rows(lngX)("DebtPool").ToString)
            strDupArray(1) = Trim(m_recSelectMain9.Rows(lngX)("OnlineID").ToString)

            ' Setup SQL statment
            strSQL = "SELECT AutoNumber FROM DebtPools WHERE"
            strSQL = strSQL & " DebtPool = '" & Replace(strValue, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(1), "'", "''") & "'"
            strSQL = strSQL & ";"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ReadMain8()

            ' Any count above one means extra rows for this pool and OnlineID, and every row after
            ' the first is removed.
            If m_recSelectMain8.Rows.Count > 1 Then
               For lngI = 1 To m_recSelectMain8.Rows.Count - 1
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  strDeleteAccount = Trim(m_recSelectMain8.Rows(lngI)("AutoNumber").ToString)
                  strSQL = "DELETE FROM DebtPools WHERE AutoNumber = " & strDeleteAccount & ";"
                  m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                  m_strSQL = strSQL
                  WriteMain()
               Next lngI
            End If
         Next lngX
         ' End delete duplicate records sequence
      End If

      ' Check Defined Fields information
      strSQL = "SELECT DISTINCT AccountNumber, OnlineID"
      ' DefinedFields pass, keyed on AccountNumber and OnlineID.
      strSQL = strSQL & " FROM DefinedFields;"
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()
      m_shoStartCount = m_shoStartCount + 1
      If m_recSelectMain9.Rows.Count > 0 Then
         For lngX = 0 To m_recSelectMain9.Rows.Count - 1
            LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectMain9.Rows.Count
            Application.DoEvents()

            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
               m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Process records
            strDupName = Trim(m_recSelectMain9.Rows(lngX)("AccountNumber").ToString)
            strDupArray(1) = Trim(m_recSelectMain9.Rows(lngX)("OnlineID").ToString)

            ' Setup SQL statment
            strSQL = "SELECT AutoNumber FROM DefinedFields WHERE"
            strSQL = strSQL & " AccountNumber = '" & Replace(strDupName, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(1), "'", "''") & "'"
            strSQL = strSQL & ";"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ReadMain8()

            ' Keeps one DefinedFields row per account and OnlineID.
            If m_recSelectMain8.Rows.Count > 1 Then
               For lngI = 1 To m_recSelectMain8.Rows.Count - 1
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  strDeleteAccount = Trim(m_recSelectMain8.Rows(lngI)("AutoNumber").ToString)
                  strSQL = "DELETE FROM DefinedFields WHERE AutoNumber = " & strDeleteAccount & ";"
                  m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                  m_strSQL = strSQL
                  WriteMain()
               Next lngI
            End If
         Next lngX
         ' End delete duplicate records sequence
      End If

      ' Check Expenses information
      strSQL = "SELECT DISTINCT AccountNumber, OnlineID"
      ' Expenses pass, keyed on AccountNumber and OnlineID, so only rows that repeat that pair are
      ' treated as duplicates.
      strSQL = strSQL & " FROM Expenses;"
      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
      m_strSQL = strSQL
      ReadMain9()
      m_shoStartCount = m_shoStartCount + 1
      If m_recSelectMain9.Rows.Count > 0 Then
         For lngX = 0 To m_recSelectMain9.Rows.Count - 1
            LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngX + 1 & " of " & m_recSelectMain9.Rows.Count
            Application.DoEvents()

            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
               m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Process records
            strDupName = Trim(m_recSelectMain9.Rows(lngX)("AccountNumber").ToString)
            strDupArray(1) = Trim(m_recSelectMain9.Rows(lngX)("OnlineID").ToString)

            ' Setup SQL statment
            strSQL = "SELECT AutoNumber FROM Expenses WHERE"
            strSQL = strSQL & " AccountNumber = '" & Replace(strDupName, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(strDupArray(1), "'", "''") & "'"
            strSQL = strSQL & ";"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ReadMain8()

            ' Keeps one Expenses row per account and OnlineID, deleting the rest.
            If m_recSelectMain8.Rows.Count > 1 Then
               For lngI = 1 To m_recSelectMain8.Rows.Count - 1
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then
                     m_shoStatusBar = 0
                  End If
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  strDeleteAccount = Trim(m_recSelectMain8.Rows(lngI)("AutoNumber").ToString)
                  strSQL = "DELETE FROM Expenses WHERE AutoNumber = " & strDeleteAccount & ";"
                  m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                  m_strSQL = strSQL
                  WriteMain()
               Next lngI
            End If
         Next lngX
         ' End delete duplicate records sequence
      End If

      ' Replaces the per-record step text with a general waiting message once this routine
      ' finishes.
      LblPanelLabel.Text = "This can take a while. Please be patient ..."
      Application.DoEvents()
   End Sub
   ''' <summary>
   ''' Checking the box disables TxtUserName1 and TxtPassword1, and unchecking it enables them
   ''' again.
   ''' </summary>
   Private Sub ChkDisableLocal_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDisableLocal.CheckedChanged

      If ChkDisableLocal.Checked = True Then
         TxtUserName1.Enabled = False
         TxtPassword1.Enabled = False
      Else
         TxtUserName1.Enabled = True
         TxtPassword1.Enabled = True
      End If

   End Sub

	''' <summary>
	''' Runs m_strSQL against the history connection m_ConnectionH, reopening it through
	''' GetConnectionH only when it is closed or broken.
	''' </summary>
	Private Sub ReadHistory5()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If
      ' A new adapter is built on each call from the current m_strSQL, so the caller must set
      ' m_strSQL immediately before calling.
      m_daDataAdapterH5 = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
		' Clear then Fill leaves the table holding only this query's rows.
		m_recSelectHistory5.Clear()
		m_daDataAdapterH5.Fill(m_recSelectHistory5)
	End Sub
	''' <summary>
	''' Same as ReadHistory5 but with its own adapter and table, so results from one history query
	''' survive while another runs.
	''' </summary>
	Private Sub ReadHistory6()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If
      m_daDataAdapterH6 = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
		m_recSelectHistory6.Clear()
		m_daDataAdapterH6.Fill(m_recSelectHistory6)
	End Sub
	Private Sub ReadHistory7()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If
      m_daDataAdapterH7 = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
		m_recSelectHistory7.Clear()
		m_daDataAdapterH7.Fill(m_recSelectHistory7)
	End Sub
	Private Sub ReadHistory8()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If
      m_daDataAdapterH8 = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
		m_recSelectHistory8.Clear()
		m_daDataAdapterH8.Fill(m_recSelectHistory8)
	End Sub
	Private Sub ReadHistory9()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If
      m_daDataAdapterH9 = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
		m_recSelectHistory9.Clear()
		m_daDataAdapterH9.Fill(m_recSelectHistory9)
	End Sub
	''' <summary>
	''' Main-database counterpart of the history readers. Each numbered helper owns its adapter and
	''' table, so nested queries do not overwrite one another.
	''' </summary>
	Private Sub ReadMain3()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
		m_daDataAdapterM3 = New OleDbDataAdapter(m_strSQL, m_Connection)
		' Rows from the previous query are removed before the new result is loaded.
		m_recSelectMain3.Clear()
		m_daDataAdapterM3.Fill(m_recSelectMain3)
	End Sub
	Private Sub ReadMain4()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM4 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain4.Clear()
		m_daDataAdapterM4.Fill(m_recSelectMain4)
	End Sub
	Private Sub ReadMain5()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM5 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain5.Clear()
		m_daDataAdapterM5.Fill(m_recSelectMain5)
	End Sub
	Private Sub ReadMain6()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM6 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain6.Clear()
		m_daDataAdapterM6.Fill(m_recSelectMain6)
	End Sub
	Private Sub ReadMain7()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM7 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain7.Clear()
		m_daDataAdapterM7.Fill(m_recSelectMain7)
	End Sub
	''' <summary>
	''' CheckDBDupsOther uses this helper for the inner lookups while m_recSelectMain9 holds the
	''' outer list.
	''' </summary>
	Private Sub ReadMain8()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM8 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain8.Clear()
		m_daDataAdapterM8.Fill(m_recSelectMain8)
	End Sub
	''' <summary>
	''' CheckDBDupsOther uses this helper for each outer DISTINCT list. Calling it again replaces
	''' that list.
	''' </summary>
	Private Sub ReadMain9()
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
      m_daDataAdapterM9 = New OleDbDataAdapter(m_strSQL, m_Connection)
		m_recSelectMain9.Clear()
		m_daDataAdapterM9.Fill(m_recSelectMain9)
   End Sub

End Class
