' Copies the online company record into local storage and runs SQL statements against one of five
' numbered database connections. WriteOnline runs whatever OnlineSQL leaves in m_strSQL on the
' connection chosen by m_shoUseDatabase, or by p_shoDataBase when that is 0, and tries up to three
' times. RePopCompanyInfo empties CompanyInfo through the W and M connections and reads the column
' names and types from RPCompanyInfo. It then fetches the company row for the current OnlineID
' through the main connection, normalises each value by type, and inserts the row through W and M.
' Both methods pass statements to the read and write helpers through m_strSQL, and set
' m_strErrorLine for error reports.
Partial Public Class FrmOtherAddresses
	Inherits System.Windows.Forms.Form

	Private Sub WriteOnline()

		' A value of 0 means the caller picked no target, so the current database number is used
		' instead. The value is reset to 0 at the end, so a caller's choice lasts for one call
		' only.
		If m_shoUseDatabase = 0 Then
			m_shoUseDatabase = p_shoDataBase
		End If
		' OnlineSQL runs before the switch, and each case then takes its command text from
		' m_strSQL.
		OnlineSQL()
		Select Case m_shoUseDatabase
			Case 1
				' A connection is reopened only when it is Closed or Broken. Any other state
				' reuses the existing connection as it is.
				If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
					GetConnectionDB1()
				End If
				m_commandDB1.CommandText = m_strSQL
				' Each statement gets up to three attempts, nested one inside the previous Catch.
				' On success, m_lngReturn holds the affected row count from ExecuteNonQuery.
				Try
					m_lngReturn = m_commandDB1.ExecuteNonQuery
				Catch excError As Exception
					' Thread.Sleep takes milliseconds, so p_shoTimer = 500 gives a 1000 ms wait
					' before each retry. That is up to 2000 ms in total before the third attempt,
					' and the connection state is checked again after each wait.
					Threading.Thread.Sleep(p_shoTimer * 2)
					If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
						GetConnectionDB1()
					End If
					Try
						m_lngReturn = m_commandDB1.ExecuteNonQuery
					Catch excError2 As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
							GetConnectionDB1()
						End If
						Try
							m_lngReturn = m_commandDB1.ExecuteNonQuery
						Catch excError3 As Exception
							' The message is shown only after the third failure. It carries
							' m_strErrorLine, the error number, the exception message, stack trace
							' and source, and the SQL text. Exit Sub then skips the reset, so
							' m_shoUseDatabase keeps its chosen value.
							MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & excError3.Message & Space(4) & excError3.StackTrace & Space(4) & excError3.Source & Space(4) & vbCrLf & "    m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
							Exit Sub
						End Try
					End Try
				End Try
			' Cases 2 to 5 repeat the case 1 pattern, each with its own connection, command and
			' reconnect routine.
			Case 2
				If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
					GetConnectionDB2()
				End If
				m_commandDB2.CommandText = m_strSQL
				Try
					m_lngReturn = m_commandDB2.ExecuteNonQuery
				Catch excError As Exception
					Threading.Thread.Sleep(p_shoTimer * 2)
					If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
						GetConnectionDB2()
					End If
					Try
						m_lngReturn = m_commandDB2.ExecuteNonQuery
					Catch excError2 As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
							GetConnectionDB2()
						End If
						Try
							m_lngReturn = m_commandDB2.ExecuteNonQuery()
						Catch excError3 As Exception
							MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & excError3.Message & Space(4) & excError3.StackTrace & Space(4) & excError3.Source & Space(4) & vbCrLf & "    m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
							Exit Sub
						End Try
					End Try
				End Try
			Case 3
				If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
					GetConnectionDB3()
				End If
				m_commandDB3.CommandText = m_strSQL
				Try
					m_lngReturn = m_commandDB3.ExecuteNonQuery
				Catch excError As Exception
					Threading.Thread.Sleep(p_shoTimer * 2)
					If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
						GetConnectionDB3()
					End If
					Try
						m_lngReturn = m_commandDB3.ExecuteNonQuery()
					Catch excError2 As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
							GetConnectionDB3()
						End If
						Try
							m_lngReturn = m_commandDB3.ExecuteNonQuery()
						Catch excError3 As Exception
							MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & excError3.Message & Space(4) & excError3.StackTrace & Space(4) & excError3.Source & Space(4) & vbCrLf & "    m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
							Exit Sub
						End Try
					End Try
				End Try
			Case 4
				If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
					GetConnectionDB4()
				End If
				m_commandDB4.CommandText = m_strSQL
				Try
					m_lngReturn = m_commandDB4.ExecuteNonQuery
				Catch excError As Exception
					Threading.Thread.Sleep(p_shoTimer * 2)
					If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
						GetConnectionDB4()
					End If
					Try
						m_lngReturn = m_commandDB4.ExecuteNonQuery
					Catch excError2 As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
							GetConnectionDB4()
						End If
						Try
							m_lngReturn = m_commandDB4.ExecuteNonQuery
						Catch excError3 As Exception
							MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & excError3.Message & Space(4) & excError3.StackTrace & Space(4) & excError3.Source & Space(4) & vbCrLf & "    m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
							Exit Sub
						End Try
					End Try
				End Try
			Case 5
				If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
					GetConnectionDB5()
				End If
				m_commandDB5.CommandText = m_strSQL
				Try
					m_lngReturn = m_commandDB5.ExecuteNonQuery
				Catch excError As Exception
					Threading.Thread.Sleep(p_shoTimer * 2)
					If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
						GetConnectionDB5()
					End If
					Try
						m_lngReturn = m_commandDB5.ExecuteNonQuery
					Catch excError2 As Exception
						Threading.Thread.Sleep(p_shoTimer * 2)
						If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
							GetConnectionDB5()
						End If
						Try
							m_lngReturn = m_commandDB5.ExecuteNonQuery
						Catch excError3 As Exception
							MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & excError3.Message & Space(4) & excError3.StackTrace & Space(4) & excError3.Source & Space(4) & vbCrLf & "    m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
							Exit Sub
						End Try
					End Try
				End Try
			' Numbers outside 1 to 5 run nothing and leave m_lngReturn unchanged.
			Case Else
		End Select
		m_shoUseDatabase = 0

	End Sub

	Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

		' The flag is set before Close, so it is already 1 when the form's closing events run.
		m_shoCancel = 1
		Me.Close()

	End Sub

	''' <summary>
	''' Replaces the single CompanyInfo row in both W and M with the online row. The delete always
	''' happens first, so if no online row matches, CompanyInfo stays empty.
	''' </summary>
	Private Sub RePopCompanyInfo()

		Dim o As Long
		Dim intField As Long
		Dim strField As String
		Dim strPlain As String
		Dim strSQL As String
		Dim i As String

		Dim shoFields As Short
		' Slots 1 to 60 hold one column each, and slot 0 is unused. If RPCompanyInfo has more than
		' 60 rows, the loop that fills these arrays raises an index error.
		Dim Fields(60) As String
		Dim Types(60) As String
		Dim Values(60) As String

		Dim shoType As Short
		Dim decValue As Decimal

		' The same DELETE text goes to W and then to M, so both stores start empty before the
		' insert.
		strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
			GetConnectionW()
		End If
		' StackFrame(True) captures this line's number for the error message. Without debug
		' symbols, GetFileLineNumber returns 0.
		m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
		m_strSQL = strSQL
		WriteDataW()
		If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
			GetConnectionM()
		End If
		m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
		m_strSQL = strSQL
		WriteDataM()

		'GENERATES THE RECORD DESCRIPTION
		strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"
		If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
			GetConnectionW()
		End If
		m_strSQL = strSQL
		m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
		m_strWhichRead = "W"
		ReadDataW()

		' shoFields drives every later loop, so the insert has exactly as many columns as
		' RPCompanyInfo has rows.
		shoFields = m_recSelectW.Rows.Count()
		If m_recSelectW.Rows.Count() > 0 Then
			For o = 0 To m_recSelectW.Rows.Count() - 1
				' Rows start at 0 but slots start at 1: row 0 goes to Fields(1).
				Fields(o + 1) = Trim(m_recSelectW.Rows(o).Item("FieldName").ToString())
				Types(o + 1) = Trim(m_recSelectW.Rows(o).Item("FieldType").ToString())
			Next
		End If

		' The RecordID > '' test excludes empty record IDs. Quotes in the OnlineID are doubled, so
		' an ID of a'b is sent as 'a''b'.
		strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
		strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
		If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
			GetConnection()
		End If
		m_strSQL = strSQL
		m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
		m_strWhichRead = "R"
		ReadMain()

		' Only the first returned row is copied. Its values are looked up by the column names read
		' from RPCompanyInfo.
		If m_recSelectR.Rows.Count() > 0 Then
			For o = 1 To shoFields
				Values(o) = Trim(m_recSelectR.Rows(0).Item(Fields(o)).ToString())
				'KEEPS INPUT ON OTHER COMPANY FROM REPLACING CURRENT COMPANY INFO
				If UCase(Fields(o)) = "WHOOPENED" Then
					' The value is blanked so the local row does not carry over who opened the
					' other company's record.
					Values(o) = ""
				End If
				If Types(o) = "bit" Then
					' Only "true", in any letter case, stays as it is. Any other value, such as
					' "1" or an empty string, becomes "False".
					If UCase(Values(o)) <> "TRUE" Then
						Values(o) = "False"
					End If
				End If
				If Types(o) = "money" Or Types(o) = "numeric" Then
					If Values(o) = "" Then
						Values(o) = "0"
					ElseIf Decimal.TryParse(Values(o), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, decValue) Then
						Values(o) = decValue.ToString(Globalization.CultureInfo.InvariantCulture)
					Else
						Values(o) = "0"
					End If
				End If
			Next
			For o = 1 To shoFields
				' Each single quote in text and memo values is doubled, so "it's" becomes "it''s"
				' and the quoted SQL literal stays intact.
				If Types(o) = "text" Or Types(o) = "memo" Then
					strField = Values(o)
					If InStr(strField, "'") > 0 Then
						strPlain = ""
						For intField = 1 To Len(strField)
							i = Mid(strField, intField, 1)
							If i = "'" Then
								strPlain = strPlain & "'"
							End If
							strPlain = strPlain & i
						Next
						Values(o) = strPlain
					End If
				End If
			Next
			' The column list is written in RPCompanyInfo order, and the values below follow the
			' same order.
			strSQL = "INSERT INTO CompanyInfo (" & Fields(1)
			For o = 2 To shoFields
				strSQL = strSQL & ", " & Fields(o)
			Next
			strSQL = strSQL & ") VALUES ("
			shoType = 0
			' The first value is written without a leading comma. Numeric, bit and money values go
			' in unquoted, and anything not matched by a type test is quoted. For example, text
			' "it''s" and money "12.5" give VALUES ('it''s', 12.5).
			If Types(1) = "numeric" Or Types(1) = "bit" Or Types(1) = "money" Then
				strSQL = strSQL & Values(1)
				shoType = 1
			End If
			If Types(1) = "datetime" Then
				' A datetime that IsDate rejects, including an empty one, is written as NULL. A
				' valid one is written as a quoted CDate value.
				If Not IsDate(Values(1)) Then
					strSQL = strSQL & "NULL"
				Else
					strSQL = strSQL & "'" & CDate(Values(1)) & "'"
				End If
				shoType = 1
			End If
			If shoType = 0 Then
				strSQL = strSQL & "'" & Values(1) & "'"
			End If
			For o = 2 To shoFields
				shoType = 0
				If Types(o) = "numeric" Or Types(o) = "bit" Or Types(o) = "money" Then
					strSQL = strSQL & ", " & Values(o)
					shoType = 1
				End If
				If Types(o) = "datetime" Then
					If Not IsDate(Values(o)) Then
						strSQL = strSQL & ", NULL"
					Else
						strSQL = strSQL & ", '" & CDate(Values(o)) & "'"
					End If
					shoType = 1
				End If
				If shoType = 0 Then
					strSQL = strSQL & ", '" & Values(o) & "'"
				End If
			Next
			strSQL = strSQL & ");"
			If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
				GetConnectionW()
			End If
			m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
			m_strSQL = strSQL
			' The same INSERT text goes to W and then to M, matching the delete done at the start.
			WriteDataW()
			If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
				GetConnectionM()
			End If
			m_strErrorLine = CType(New Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
			m_strSQL = strSQL
			WriteDataM()
		End If

	End Sub

End Class
