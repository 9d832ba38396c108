' Moves pending history rows into the history database for one chosen table, and closes the form's
' database connections when the form shuts. SyncHistory reads rows with the current sync ID from
' two sources and gets field lists over m_ConnectionW. For each row it inserts a keyed record
' through m_commandH, fills that record's fields with UPDATE statements, and then deletes the rows
' it processed from the source. WriteHistory runs a statement the caller has already put in
' m_strSQL, using the same history command. Most database calls are retried up to three times,
' with a pause of twice p_shoTimer between tries. CloseConnections and the FormClosed handler
' close every connection that is open or broken.
Partial Public Class frmSyncOther
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Copies the rows for m_strWhichSync and m_strSyncID into the history tables. Any failure that
	''' survives its retries ends the method right away, so later steps such as the DELETE do not
	''' run.
	''' </summary>
	Private Sub SyncHistory()
		' A value of 1 skips the whole method. Other nonzero values still build each statement
		' below, but every Fill and ExecuteNonQuery that checks the flag is skipped.
		If p_shoNoConnection = 1 Then
			Return
		End If

		p_strLabel5 = "In SyncHistory"

		Dim strSQLA As String
		Dim lngTableOffset As Long
		Dim lngTotRecordsA As Long
		Dim lngRecordA As Long
		Dim lngRowA As Long
		Dim lngFieldsW As Int16
		Dim lngFieldW As Long
		Dim lngRecordW As Long
		' The field-list arrays are 1-based and filled from row 0 onward. They hold at most 255
		' field definitions, at indices 1 to 255, and index 0 is never used.
		Dim strFieldsW(255) As String
		Dim strFieldTypeW(255) As String
		Dim strFieldsA(255) As String
		' These three arrays run in parallel on indices 1 to 6: source history table, field-list
		' table base name, and key column. Index 0 is unused.
		Dim strTableA(6) As String
		Dim strWhichTable(6) As String
		Dim strWhichTableID(6) As String
		Dim datHistoryDate As Date
		Dim strID As String
		Dim lngFieldA1 As Long
		Dim strFieldValue As String
		Dim strSingleQuote As String
		Dim strCharacter As String
		Dim lngCharacter As Long
		Dim shoCheckExpense As Int16
		Dim lngFieldC As Int16
		Dim strHistoryDate As String

		' The starting 1 is overwritten, so the loop below always makes two passes.
		Dim shoHistoryTable As Int16 = 1
		shoHistoryTable = 2

		strTableA(1) = "CreditorsH"
		strTableA(2) = "DebtorsH"
		strTableA(3) = "DefinedFieldsH"
		strTableA(4) = "ExpensesH"
		strTableA(5) = "JudgmentH"
		strTableA(6) = "Payment1H"
		strWhichTable(1) = "RPCreditors"
		strWhichTable(2) = "RPDebtors"
		strWhichTable(3) = "RPDefinedFields"
		strWhichTable(4) = "RPExpenses"
		strWhichTable(5) = "RPJudgment"
		strWhichTable(6) = "RPPayment1"
		strWhichTableID(1) = "IDNumber"
		strWhichTableID(2) = "IDNumber"
		strWhichTableID(3) = "AccountNumber"
		strWhichTableID(4) = "AccountNumber"
		strWhichTableID(5) = "AccountNumber"
		strWhichTableID(6) = "AccountNumber"

		' Turns the sync name into a table index by exact, case-sensitive match. For example,
		' "DebtorsH" gives 2, which selects field lists RPDebtors and RPDebtors1 and key column
		' IDNumber.
		For lngTableOffset = 1 To 6
			If m_strWhichSync = strTableA(lngTableOffset) Then
				lngRecordA = lngTableOffset
			End If
		Next

		' Pass 1 reads and later deletes source rows over m_Connection. Pass 2 does the same over
		' m_ConnectionDB1.
		For intHistoryTable As Integer = 1 To shoHistoryTable
			strSQLA = "SELECT " & strTableA(lngRecordA) & ".* FROM " & strTableA(lngRecordA)
			' Single quotes in the sync ID are doubled so the value stays one SQL string literal.
			strSQLA = strSQLA & " WHERE SyncID = '" & Replace(m_strSyncID, "'", "''") & "'"
			strSQLA = strSQLA & " AND OnlineID = '" & p_strCompanyID & "';"

			If intHistoryTable = 1 Then
				If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
					GetConnection()
				End If
				m_daDataAdapterA = New OleDb.OleDbDataAdapter(strSQLA, m_Connection)
			Else
				If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
					GetConnectionDB1()
				End If
				m_daDataAdapterA = New OleDb.OleDbDataAdapter(strSQLA, m_ConnectionDB1)
			End If

			' Each attempt clears m_recSelectA first so a partial fill from a failed try does not
			' leave duplicate rows. There are up to three attempts, with a pause of twice
			' p_shoTimer milliseconds before the second and third.
			Try
				m_recSelectA.Clear()
				If p_shoNoConnection = 0 Then
					m_daDataAdapterA.Fill(m_recSelectA)
				End If
			Catch ex As Exception
				Threading.Thread.Sleep(p_shoTimer * 2)
				Try
					m_recSelectA.Clear()
					If p_shoNoConnection = 0 Then
						m_daDataAdapterA.Fill(m_recSelectA)
					End If
				Catch ex1 As Exception
					Threading.Thread.Sleep(p_shoTimer * 2)
					Try
						m_recSelectA.Clear()
						If p_shoNoConnection = 0 Then
							m_daDataAdapterA.Fill(m_recSelectA)
						End If
					Catch ex2 As Exception
						If p_shoShowError = 1 Then
							MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "strSQL = " & strSQLA & Space(7) & "Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
						End If
						' Leaving here skips the remaining pass and the DELETE, so the source rows
						' stay in place for a later run.
						Exit Sub
					End Try
				End Try
			End Try

			If m_recSelectA.Rows.Count > 0 Then
				' Field-list pass 1 reads the base table, for example RPCreditors, and also
				' inserts the key row. Pass 2 reads the same name with "1" appended, for example
				' RPCreditors1, and only updates the row that pass 1 inserted.
				For lngFieldC = 1 To 2
					If lngFieldC = 1 Then
						strSQLA = "SELECT " & strWhichTable(lngRecordA) & ".* FROM " & strWhichTable(lngRecordA) & ";"
					Else
						strSQLA = "SELECT " & strWhichTable(lngRecordA) & "1.* FROM " & strWhichTable(lngRecordA) & "1;"
					End If
					Try
						shoCheckExpense = 0
						If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
							GetConnectionW()
						End If
						m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQLA, m_ConnectionW)
						m_recSelectW.Clear()
						If p_shoNoConnection = 0 Then
							m_daDataAdapterW.Fill(m_recSelectW)
						End If
					Catch ex As Exception
						' A failed read of the first field list, or any failure while
						' m_ConnectionW is not open, ends the method. A failure on the second list
						' with the connection open only skips that pass.
						If lngFieldC = 1 Or m_ConnectionW.State <> ConnectionState.Open Then
							Exit Sub
						End If
						' shoCheckExpense acts here as the flag that skips this field-list pass.
						shoCheckExpense = 1
					End Try

					If shoCheckExpense = 0 Then
						If lngFieldC = 2 Then
							' Pauses before working through the second field list.
							Threading.Thread.Sleep(p_shoTimer)
						End If
						lngFieldsW = m_recSelectW.Rows.Count
						If m_recSelectW.Rows.Count > 0 Then
							For lngRecordW = 0 To m_recSelectW.Rows.Count - 1
								' Each row of the field list gives one field name and its type
								' word. Entries past lngFieldsW left over from the first pass are
								' never read, because every later loop stops at lngFieldsW.
								strFieldsW(lngRecordW + 1) = Trim(m_recSelectW.Rows(lngRecordW).Item("FieldName").ToString)
								strFieldTypeW(lngRecordW + 1) = Trim(m_recSelectW.Rows(lngRecordW).Item("FieldType").ToString)
							Next
						End If

						' The source key column depends on the table: IDNumber for the creditors
						' and debtors tables, AccountNumber for the others.
						For lngRowA = 0 To m_recSelectA.Rows.Count - 1
							If strWhichTableID(lngRecordA) = "AccountNumber" Then
								strID = Trim(m_recSelectA.Rows(lngRowA).Item("AccountNumber").ToString)
							Else
								strID = Trim(m_recSelectA.Rows(lngRowA).Item("IDNumber").ToString)
							End If
							strHistoryDate = Trim(m_recSelectA.Rows(lngRowA).Item("HistoryDate").ToString)
							datHistoryDate = Now
							' Lets the form repaint and handle events during long row loops.
							Application.DoEvents()

							m_strRecord = "Record " & Trim(CStr(lngRowA + 1)) & "  of  " & Trim(CStr(m_recSelectA.Rows.Count))
							' When m_shoWhichOnline is 6 the text "Record 3  of  10" goes to the
							' upload status; otherwise it goes to the download status. The other
							' status is cleared.
							If m_shoWhichOnline = 6 Then
								p_strRecordStatusDown = ""
								p_strRecordStatusUp = m_strRecord
							Else
								p_strRecordStatusDown = m_strRecord
								p_strRecordStatusUp = ""
							End If

							'This will create a record field string and place
							'quotes around text fields and #symbol around date fields
							'It will also convert dates to access date string values
							For lngFieldW = 1 To lngFieldsW
								' Each listed field is read by name from the source row.
								' DataRow.Item throws when that column is absent, and nothing in
								' this loop catches it.
								strFieldsA(lngFieldW) = Trim(m_recSelectA.Rows(lngRowA).Item(strFieldsW(lngFieldW)).ToString)
								' SyncID and WhoOpened are blanked, so the history record gets
								' empty text for them instead of the source values.
								If UCase(strFieldsW(lngFieldW)) = "SYNCID" Then
									strFieldsA(lngFieldW) = ""
								End If
								If UCase(strFieldsW(lngFieldW)) = "WHOOPENED" Then
									strFieldsA(lngFieldW) = ""
								End If
								' Any bit value other than "True", in any letter case, becomes
								' "False". An empty value therefore also becomes "False".
								If strFieldTypeW(lngFieldW) = "bit" Then
									If UCase(strFieldsA(lngFieldW)) <> "TRUE" Then
										strFieldsA(lngFieldW) = "False"
									End If
								End If
								' A money or numeric value that is empty or not numeric becomes
								' "0", so the unquoted value in the UPDATE is always a valid
								' number.
								If strFieldTypeW(lngFieldW) = "money" Or strFieldTypeW(lngFieldW) = "numeric" Then
									If strFieldsA(lngFieldW) = "" OrElse Not IsNumeric(strFieldsA(lngFieldW)) Then
										strFieldsA(lngFieldW) = "0"
									End If
								End If
								' For types other than numeric, bit, money and datetime, each
								' single quote is doubled, so O'Neil becomes O''Neil inside the
								' quoted literal.
								If strFieldTypeW(lngFieldW) <> "numeric" And strFieldTypeW(lngFieldW) <> "bit" And strFieldTypeW(lngFieldW) <> "money" And strFieldTypeW(lngFieldW) <> "datetime" Then
									strFieldValue = strFieldsA(lngFieldW)
									If InStr(strFieldValue, "'") > 0 Then
										strSingleQuote = ""
										For lngFieldA1 = 1 To Len(strFieldValue)
											strCharacter = Mid(strFieldValue, lngFieldA1, 1)
											If strCharacter = "'" Then
												strSingleQuote = strSingleQuote & "'"
											End If
											strSingleQuote = strSingleQuote & strCharacter
										Next
										strFieldsA(lngFieldW) = strSingleQuote
									End If
								End If
							Next

							' The INSERT runs on the first field-list pass only and creates the
							' row that both passes then update. The target name drops the trailing
							' "H", so CreditorsH writes to Creditors.
							If lngFieldC = 1 Then
								strSQLA = "INSERT INTO " & Strings.Left(strTableA(lngRecordA), Len(strTableA(lngRecordA)) - 1) & " ("
								strSQLA = strSQLA & strWhichTableID(lngRecordA) & ", OnlineID, HistoryDate"
								strSQLA = strSQLA & ") VALUES ("
								strSQLA = strSQLA & "'" & Replace(strID, "'", "''") & "'"
								strSQLA = strSQLA & ", '" & p_strCompanyID & "'"
								strSQLA = strSQLA & ", '" & Replace(strHistoryDate, "'", "''") & "'"
								strSQLA = strSQLA & ");"
								If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
									GetConnectionH()
								End If
								Try
									m_commandH.CommandText = strSQLA
									If p_shoNoConnection = 0 Then
										m_commandH.ExecuteNonQuery()
									End If
								Catch ex As Exception
									Threading.Thread.Sleep(p_shoTimer * 2)
									Try
										m_commandH.CommandText = strSQLA
										If p_shoNoConnection = 0 Then
											m_commandH.ExecuteNonQuery()
										End If
									Catch ex1 As Exception
										Threading.Thread.Sleep(p_shoTimer * 2)
										Try
											m_commandH.CommandText = strSQLA
											If p_shoNoConnection = 0 Then
												m_commandH.ExecuteNonQuery()
											End If
										Catch ex2 As Exception
											m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
											If p_shoShowError = 1 Then
												MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "strSQL = " & strSQLA & Space(7) & "Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
											End If
											Exit Sub
										End Try
									End Try
								End Try
							End If

							' Builds one UPDATE that sets every listed field on the row just
							' inserted.
							strSQLA = "UPDATE " & Strings.Left(strTableA(lngRecordA), Len(strTableA(lngRecordA)) - 1) & " SET "
							shoCheckExpense = 0
							' The first field is written without a leading comma. The same type
							' rules then apply to fields 2 onward: numbers and bits unquoted,
							' invalid dates as NULL, everything else quoted.
							If strFieldTypeW(1) = "numeric" Or strFieldTypeW(1) = "bit" Or strFieldTypeW(1) = "money" Then
								strSQLA = strSQLA & strFieldsW(1) & " = " & strFieldsA(1)
								shoCheckExpense = 1
							End If
							If strFieldTypeW(1) = "datetime" Then
								If IsDate(strFieldsA(1)) = False Then
									strSQLA = strSQLA & strFieldsW(1) & " = " & "NULL"
								Else
									' A valid date is written with CDate's default string form for
									' the current culture, between single quotes.
									strSQLA = strSQLA & strFieldsW(1) & " = " & "'" & CDate(strFieldsA(1)) & "'"
								End If
								shoCheckExpense = 1
							End If
							If shoCheckExpense = 0 Then
								strSQLA = strSQLA & strFieldsW(1) & " = " & "'" & strFieldsA(1) & "'"
							End If
							For lngFieldW = 2 To lngFieldsW
								shoCheckExpense = 0
								If strFieldTypeW(lngFieldW) = "numeric" Or strFieldTypeW(lngFieldW) = "bit" Or strFieldTypeW(lngFieldW) = "money" Then
									strSQLA = strSQLA & ", " & strFieldsW(lngFieldW) & " = " & strFieldsA(lngFieldW)
									shoCheckExpense = 1
								End If
								If strFieldTypeW(lngFieldW) = "datetime" Then
									If IsDate(strFieldsA(lngFieldW)) = False Then
										strSQLA = strSQLA & ", " & strFieldsW(lngFieldW) & " = " & "NULL"
									Else
										strSQLA = strSQLA & ", " & strFieldsW(lngFieldW) & " = " & "'" & CDate(strFieldsA(lngFieldW)) & "'"
									End If
									shoCheckExpense = 1
								End If
								If shoCheckExpense = 0 Then
									strSQLA = strSQLA & ", " & strFieldsW(lngFieldW) & " = " & "'" & strFieldsA(lngFieldW) & "'"
								End If
							Next
							strSQLA = strSQLA & " WHERE " & strWhichTableID(lngRecordA) & " = '" & Replace(strID, "'", "''") & "'"
							' The row is matched by key and HistoryDate. The date is written in
							' the invariant yyyy-MM-dd HH:mm:ss form between # signs so the match
							' does not depend on regional settings. A HistoryDate that is not a
							' date matches NULL.
							If IsDate(strHistoryDate) Then
								strSQLA = strSQLA & " AND HistoryDate = #" & CDate(strHistoryDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#;"
							Else
								strSQLA = strSQLA & " AND HistoryDate IS NULL;"
							End If
							If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
								GetConnectionH()
							End If
							Try
								m_commandH.CommandText = strSQLA
								If p_shoNoConnection = 0 Then
									m_commandH.ExecuteNonQuery()
								End If
							Catch ex As Exception
								Threading.Thread.Sleep(p_shoTimer * 2)
								Try
									m_commandH.CommandText = strSQLA
									If p_shoNoConnection = 0 Then
										m_commandH.ExecuteNonQuery()
									End If
								Catch ex1 As Exception
									Threading.Thread.Sleep(p_shoTimer * 2)
									Try
										m_commandH.CommandText = strSQLA
										If p_shoNoConnection = 0 Then
											m_commandH.ExecuteNonQuery()
										End If
									Catch ex2 As Exception
										m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
										If p_shoShowError = 1 Then
											MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "strSQL = " & strSQLA & Space(7) & "Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
										End If
										Exit Sub
									End Try
								End Try
							End Try
						Next
					End If
				Next

				' After both field-list passes, removes the source rows for this sync ID so they
				' are not copied again.
				strSQLA = "DELETE FROM " & strTableA(lngRecordA) & " WHERE SyncID = '" & Replace(m_strSyncID, "'", "''") & "'"
				' Pass 1 deletes by SyncID alone. Pass 2 also limits the delete to this company's
				' OnlineID.
				If intHistoryTable = 1 Then
					strSQLA = strSQLA & ";"
					If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
						GetConnection()
					End If
					Try
						m_command.CommandText = strSQLA
						If p_shoNoConnection = 0 Then
							m_command.ExecuteNonQuery()
						End If
					Catch ex As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						Try
							m_command.CommandText = strSQLA
							If p_shoNoConnection = 0 Then
								m_command.ExecuteNonQuery()
							End If
						Catch ex1 As Exception
							Threading.Thread.Sleep(p_shoTimer * 2)
							Try
								m_command.CommandText = strSQLA
								If p_shoNoConnection = 0 Then
									m_command.ExecuteNonQuery()
								End If
							Catch ex2 As Exception
								If p_shoShowError = 1 Then
									MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "strSQL = " & strSQLA & Space(7) & "Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
								End If
								Exit Sub
							End Try
						End Try
					End Try
				Else
					strSQLA = strSQLA & " AND OnlineID = '" & p_strCompanyID & "';"
					If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
						GetConnectionDB1()
					End If
					Try
						m_commandDB1.CommandText = strSQLA
						If p_shoNoConnection = 0 Then
							m_commandDB1.ExecuteNonQuery()
						End If
					Catch ex As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						Try
							m_commandDB1.CommandText = strSQLA
							If p_shoNoConnection = 0 Then
								m_commandDB1.ExecuteNonQuery()
							End If
						Catch ex1 As Exception
							Threading.Thread.Sleep(p_shoTimer * 2)
							Try
								m_commandDB1.CommandText = strSQLA
								If p_shoNoConnection = 0 Then
									m_commandDB1.ExecuteNonQuery()
								End If
							Catch ex2 As Exception
								m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
								If p_shoShowError = 1 Then
									MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "strSQL = " & strSQLA & Space(7) & "Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
								End If
								Exit Sub
							End Try
						End Try
					End Try
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Runs the statement already placed in m_strSQL through the history command and stores the
	''' affected-row count in m_lngReturn. If all three tries fail, m_lngReturn keeps its earlier
	''' value.
	''' </summary>
	Private Sub WriteHistory()
		If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
			GetConnectionH()
		End If

		m_commandH.CommandText = m_strSQL
		Try
			m_lngReturn = m_commandH.ExecuteNonQuery()
		Catch ex As Exception
			' Before each retry, reopens the history connection if it closed or broke during the
			' failed attempt.
			Threading.Thread.Sleep(p_shoTimer * 2)
			If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
				GetConnectionH()
			End If
			Try
				m_lngReturn = m_commandH.ExecuteNonQuery()
			Catch ex1 As Exception
				Threading.Thread.Sleep(p_shoTimer * 2)
				If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
					GetConnectionH()
				End If
				Try
					m_lngReturn = m_commandH.ExecuteNonQuery()
				Catch ex2 As Exception
					' The final error is shown whether or not p_shoShowError is set.
					MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) & "History Database:  " & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex2.Message & Space(4) & ex2.StackTrace & Space(4) & ex2.Source & Space(4) & vbCrLf & Space(4) & "m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@syncvendor.example. Send error message and what you were doing at the time of the error. You should now close and restart CaseDesk.", MsgBoxStyle.Critical)
				End Try
			End Try
		End Try
	End Sub

	''' <summary>
	''' Closes each connection that is open or broken. A connection in any other state is left
	''' alone.
	''' </summary>
	Private Sub CloseConnections()
		If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
			m_Connection.Close()
		End If
		If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
			m_ConnectionH.Close()
		End If
		If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
			m_ConnectionDB1.Close()
		End If
		If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
			m_ConnectionDB2.Close()
		End If
		If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
			m_ConnectionDB3.Close()
		End If
		If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
			m_ConnectionDB4.Close()
		End If
		If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
			m_ConnectionDB5.Close()
		End If
		If m_ConnectionDB1H.State = ConnectionState.Open Or m_ConnectionDB1H.State = ConnectionState.Broken Then
			m_ConnectionDB1H.Close()
		End If
		If m_ConnectionDB2H.State = ConnectionState.Open Or m_ConnectionDB2H.State = ConnectionState.Broken Then
			m_ConnectionDB2H.Close()
		End If
		If m_ConnectionDB3H.State = ConnectionState.Open Or m_ConnectionDB3H.State = ConnectionState.Broken Then
			m_ConnectionDB3H.Close()
		End If
		If m_ConnectionDB4H.State = ConnectionState.Open Or m_ConnectionDB4H.State = ConnectionState.Broken Then
			m_ConnectionDB4H.Close()
		End If
		If m_ConnectionDB5H.State = ConnectionState.Open Or m_ConnectionDB5H.State = ConnectionState.Broken Then
			m_ConnectionDB5H.Close()
		End If
		If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
			m_ConnectionW.Close()
		End If
	End Sub

	''' <summary>
	''' Closing the form from the timer raises FormClosed, which releases the connections.
	''' </summary>
	Private Sub TimerClose_Tick(sender As Object, e As EventArgs) Handles TimerClose.Tick
		Me.Close()
	End Sub

	''' <summary>
	''' Closes the primary, history, W and DB1 to DB5 connections, then calls CloseConnections for
	''' the rest. Its state checks skip connections that are already closed.
	''' </summary>
	Private Sub frmDranoRen1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		' Resets the close flag on every close, whatever caused the form to close.
		p_shoCloseSyncOther = 0
		If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
			m_ConnectionH.Close()
		End If
		If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
			m_Connection.Close()
		End If
		If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
			m_ConnectionW.Close()
		End If

		If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
			m_ConnectionDB1.Close()
		End If
		If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
			m_ConnectionDB2.Close()
		End If
		If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
			m_ConnectionDB3.Close()
		End If
		If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
			m_ConnectionDB4.Close()
		End If
		If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
			m_ConnectionDB5.Close()
		End If
		' DB1H to DB5H are closed through CloseConnections.
		CloseConnections()
	End Sub
End Class
