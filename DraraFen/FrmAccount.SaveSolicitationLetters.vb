' Saves the current account's solicitation-letter settings and queues the follow-up letters that
' have a to-print date. It writes every letter's printed date, to-print date, checkbox and
' schedule field onto each live 'solicitation1' DebtorLetters row, inserting that row first when
' txtCaseNumberLetters is blank. It then flags the account's other live DebtorLetters rows and all
' its live LetterTable rows with NeedDelete, and inserts one LetterTable row for each of letters 2
' to 11 that has a to-print date. After each of these record writes it replaces the record's
' untagged DranoRenRI entries with one entry per online user. All SQL passes through the shared
' m_strSQL field, so each statement is fully built before WriteData or ReadData runs, and
' m_strErrorLine is set just before each call.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmAccount
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs in a fixed order: update the solicitation1 rows, flag the older rows, then insert new
	''' LetterTable rows. The order matters because the LetterTable flagging step would otherwise
	''' also catch the rows this sub is about to add. The sub ends by resetting
	''' m_shoSolicitationLettersChanged to 0.
	''' </summary>
	Private Sub SaveSolicitationLetters()

		Dim strNewRecord As String
		Dim strToPrintDate As String
		Dim strLetterType As String
		Dim shoToPrintDateTrue As Short 'if a TODATE_ was chosen
		Dim lngRowMark As Long
		Dim shoCodeCheck As Short
		Dim strWhichTable As String
		Dim strOldRecord As String

		' When m_shoIsLockedJ is 1 the sub returns before any read or write. In that case the
		' cursor is left as it was and m_shoSolicitationLettersChanged is not reset.
		If m_shoIsLockedJ = 1 Then
			Exit Sub
		End If

		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		strNewRecord = ""
		strToPrintDate = ""
		m_strDebtor1ID = txtIdNumber1.Text
		' NewIDNumber is called before the INSERT below is built, because that statement takes its
		' RecordID from m_strNewIDNumber.
		Call NewIDNumber()


		'3/8/20 put in code if update letters date, then delete
		'and reprint letters
		'first check to see if new record exists, if not add
		m_strSQL = "INSERT INTO DebtorLetters (AccountNumber, idnumber, RecordID, OnlineID)"
		' The statement is always assembled but only executed when the case-number box is empty.
		m_strSQL = m_strSQL & " VALUES ('" & m_strAccountNumber & "', 'solicitation1'"
		m_strSQL = m_strSQL & ", '" & m_strNewIDNumber & "'"
		m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
		' An empty case-number box is treated as meaning no solicitation1 row exists yet. Filling
		' the box with the account number afterwards stops a second save on the same form from
		' inserting another row.
		If txtCaseNumberLetters.Text = "" Then
			m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
			Call WriteData()

			txtCaseNumberLetters.Text = m_strAccountNumber
		End If

		m_strSQL = "SELECT RecordID FROM DebtorLetters"
		m_strSQL = m_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
		m_strSQL = m_strSQL & " AND IDNumber = 'solicitation1'"
		' Rows whose NeedDelete is NULL count as live, so rows that were never flagged are
		' included.
		m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
		m_strWhichRead = "2"
		Call ReadData()

		'now check for multiple records
		If m_recSelect2.Rows.Count > 0 Then
			' Every matching row receives the same values, so duplicate solicitation1 rows for the
			' account are kept identical instead of one being picked.
			For lngRowMark = 0 To m_recSelect2.Rows.Count - 1

				' The trimmed RecordID is used both in the UPDATE's WHERE clause and in the
				' DranoRenRI entries below.
				strNewRecord = Trim(m_recSelect2.Rows(lngRowMark).Item("RecordID").ToString)


				m_strSQL = "UPDATE DebtorLetters SET"
				' The printed-date labels and to-print text boxes are stored exactly as displayed,
				' including empty text, as quoted strings.
				m_strSQL = m_strSQL & " PrintedDateLetter2 = '" & lblPrintedDate02.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter3 = '" & lblPrintedDate03.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter4 = '" & lblPrintedDate04.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter5 = '" & lblPrintedDate05.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter6 = '" & lblPrintedDate06.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter7 = '" & lblPrintedDate07.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter8 = '" & lblPrintedDate08.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter9 = '" & lblPrintedDate09.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter10 = '" & lblPrintedDate10.Text & "'"
				m_strSQL = m_strSQL & ", PrintedDateLetter11 = '" & lblPrintedDate11.Text & "'"

				m_strSQL = m_strSQL & ", ToPrintDateLetter2 = '" & txtToPrintDate02.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter3 = '" & txtToPrintDate03.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter4 = '" & txtToPrintDate04.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter5 = '" & txtToPrintDate05.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter6 = '" & txtToPrintDate06.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter7 = '" & txtToPrintDate07.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter8 = '" & txtToPrintDate08.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter9 = '" & txtToPrintDate09.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter10 = '" & txtToPrintDate10.Text & "'"
				m_strSQL = m_strSQL & ", ToPrintDateLetter11 = '" & txtToPrintDate11.Text & "'"

				' Concatenating a Boolean into a string yields the text True or False, and that
				' text is placed unquoted into the SQL.
				m_strSQL = m_strSQL & ", letter2 = " & chkLetter02.Checked
				m_strSQL = m_strSQL & ", letter3 = " & chkLetter03.Checked
				m_strSQL = m_strSQL & ", letter4 = " & chkLetter04.Checked
				m_strSQL = m_strSQL & ", letter5 = " & chkLetter05.Checked
				m_strSQL = m_strSQL & ", letter6 = " & chkLetter06.Checked
				m_strSQL = m_strSQL & ", letter7 = " & chkLetter07.Checked
				m_strSQL = m_strSQL & ", letter8 = " & chkLetter08.Checked
				m_strSQL = m_strSQL & ", letter9 = " & chkLetter09.Checked
				m_strSQL = m_strSQL & ", letter10 = " & chkLetter10.Checked
				m_strSQL = m_strSQL & ", letter11 = " & chkLetter11.Checked

				m_strSQL = m_strSQL & ", LetterDays = " & rdoDays.Checked
				' Val reads the leading number and Int drops the fraction. For example, "30 days"
				' gives 30, "7.9" gives 7 and non-numeric text gives 0. The result is stored as
				' quoted text.
				m_strSQL = m_strSQL & ", NumberofDays = '" & Int(Val(txtNumberofDays.Text)) & "'"
				m_strSQL = m_strSQL & ", LetterMonthly = " & rdoMonthly.Checked
				m_strSQL = m_strSQL & ", PaymentStartDate = '" & txtPaymentStartDate.Text & "'"
				m_strSQL = m_strSQL & ", LetterReviewDate = '" & txtReviewDate.Text & "'"
				' The UTC time is turned into text in the current culture's default date format.
				m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

				m_strSQL = m_strSQL & " WHERE RecordID = '" & strNewRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				' The DranoRenRI refresh that follows depends only on strNewRecord, not on whether
				' this UPDATE changed anything.
				Call WriteData()

				'Mark records for ALL online users to be updated
				strWhichTable = "DebtorLetters"

				'first delete current ONLY if not marked
				m_strSQL = "DELETE FROM DranoRenRI"
				' Only untagged entries for this record and table are removed. Tagged entries stay
				' in place alongside the new ones added below.
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strNewRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
				m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				Call WriteData()

				'then add
				For shoCodeCheck = 1 To p_shoOnlineUsers(p_shoDataBase)
					' One entry is added per online user, indexed from 1 to
					' p_shoOnlineUsers(p_shoDataBase). With 3 users this adds 3 rows, and with 0
					' users the loop body never runs, leaving no untagged entry for the record.
					m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					m_strSQL = m_strSQL & ") VALUES ("
					m_strSQL = m_strSQL & "'" & strNewRecord & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCodeCheck) & "'"
					m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
					m_strSQL = m_strSQL & ");"

					'10/14/19
					m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

					Call WriteData()

				Next shoCodeCheck
			Next lngRowMark

		End If

		'now same for not solicitation 1 records
		'name and address resend too so mark
		m_strSQL = "SELECT RecordID FROM DebtorLetters"
		m_strSQL = m_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
		' All other live DebtorLetters rows of the account are flagged rather than deleted. Once
		' NeedDelete is True, they no longer match the live-row filters used by these queries.
		m_strSQL = m_strSQL & " AND IDNumber <> 'solicitation1'"
		m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
		m_strWhichRead = "2"
		' This read reuses m_recSelect2, replacing the solicitation1 rows already processed above.
		Call ReadData()

		'now check for multiple records
		If m_recSelect2.Rows.Count > 0 Then
			For lngRowMark = 0 To m_recSelect2.Rows.Count - 1

				strOldRecord = Trim(m_recSelect2.Rows(lngRowMark).Item("RecordID").ToString)
				' Only NeedDelete and RecordStamp change, so the row's other columns keep their
				' values.
				m_strSQL = "UPDATE DebtorLetters SET NeedDelete = True"
				m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strOldRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				' The same delete-then-add DranoRenRI pattern follows, keyed on strOldRecord.
				Call WriteData()
				'Mark records for ALL online users to be updated
				strWhichTable = "DebtorLetters"

				'first delete current ONLY if not marked
				m_strSQL = "DELETE FROM DranoRenRI"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strOldRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
				m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				Call WriteData()

				'then add
				For shoCodeCheck = 1 To p_shoOnlineUsers(p_shoDataBase)
					m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					m_strSQL = m_strSQL & ") VALUES ("
					m_strSQL = m_strSQL & "'" & strOldRecord & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCodeCheck) & "'"
					m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
					m_strSQL = m_strSQL & ");"

					'10/14/19
					m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

					Call WriteData()

				Next shoCodeCheck
			Next lngRowMark

		End If

		'3/14/20 and now do the same for LetterTable BUT will be called Name and Address, Account Notice, etc.
		'and this is the special table used for print multiple letters but is only updated here if changed
		'same as debtor letters but marked for NeedDelete whereas NON-changed Letter table records have their boxes changed
		'used to avoid merge issues
		'yes simply make letters table RecordID same as here, same code but just substitute table
		m_strSQL = "SELECT RecordID FROM LetterTable"
		' Every live LetterTable row for the account is selected, including rows inserted by
		' earlier saves. Flagging them here, before the inserts further down, means only the newly
		' queued letters stay live.
		m_strSQL = m_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
		m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
		'and add in online too
		m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
		m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
		m_strWhichRead = "2"
		' m_recSelect2 is overwritten again, so the DebtorLetters results are no longer available
		' after this call.
		Call ReadData()

		'now check for multiple records
		If m_recSelect2.Rows.Count > 0 Then
			For lngRowMark = 0 To m_recSelect2.Rows.Count - 1

				strOldRecord = Trim(m_recSelect2.Rows(lngRowMark).Item("RecordID").ToString)

				' LetterTable rows are flagged in the same way as the non-solicitation1
				' DebtorLetters rows, then refreshed in DranoRenRI under WhichTable 'LetterTable'.
				m_strSQL = "UPDATE LetterTable SET NeedDelete = True"
				m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strOldRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				Call WriteData()

				'Mark records for ALL online users to be updated
				strWhichTable = "LetterTable"

				'first delete current ONLY if not marked
				m_strSQL = "DELETE FROM DranoRenRI"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strOldRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
				m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				' Deletion again spares tagged entries, matching the two DebtorLetters passes
				' above.
				Call WriteData()

				'then add
				For shoCodeCheck = 1 To p_shoOnlineUsers(p_shoDataBase)
					m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					m_strSQL = m_strSQL & ") VALUES ("
					m_strSQL = m_strSQL & "'" & strOldRecord & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCodeCheck) & "'"
					m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
					m_strSQL = m_strSQL & ");"

					'10/14/19
					m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

					Call WriteData()

				Next shoCodeCheck
			Next lngRowMark

		End If


		'7/29/20 clear date by unchecking - will fix weird date problem
		If chkLetter02.Checked = False Then txtToPrintDate02.Text = ""
		If chkLetter03.Checked = False Then txtToPrintDate03.Text = ""
		If chkLetter04.Checked = False Then txtToPrintDate04.Text = ""
		If chkLetter05.Checked = False Then txtToPrintDate05.Text = ""
		If chkLetter06.Checked = False Then txtToPrintDate06.Text = ""
		If chkLetter07.Checked = False Then txtToPrintDate07.Text = ""
		If chkLetter08.Checked = False Then txtToPrintDate08.Text = ""
		If chkLetter09.Checked = False Then txtToPrintDate09.Text = ""
		If chkLetter10.Checked = False Then txtToPrintDate10.Text = ""
		If chkLetter11.Checked = False Then txtToPrintDate11.Text = ""

		'go from sol 2 to 11, but have to call from here
		'this shouldn't be changed but letters added if chosen here

		strLetterType = "S"
		' lngRowMark is reused as the letter number, 2 to 11, and strNewRecord now carries that
		' number as text. Letter 1 is never queued here.
		For lngRowMark = 2 To 11

			'go by typeprint (solicitation 1 type blank letter type)
			'so the _Letter01 will never be printed unless printed from whole
			'account library where they can then also be checked for tickler, etc.
			'just being printed from here and exited
			shoToPrintDateTrue = 0

			' Each case checks only its own text box. For example, when lngRowMark is 5 and
			' txtToPrintDate05 holds text, strNewRecord becomes "5" and the box's text becomes the
			' print date.
			Select Case lngRowMark
				Case 2
					' Comparing a string as greater than "" is true for any non-empty text,
					' including text of spaces only.
					If txtToPrintDate02.Text > "" Then
						strNewRecord = "2"
						strToPrintDate = txtToPrintDate02.Text
						shoToPrintDateTrue = 1
					End If
				Case 3
					If txtToPrintDate03.Text > "" Then
						strNewRecord = "3"
						strToPrintDate = txtToPrintDate03.Text
						shoToPrintDateTrue = 1
					End If
				Case 4
					If txtToPrintDate04.Text > "" Then
						strNewRecord = "4"
						strToPrintDate = txtToPrintDate04.Text
						shoToPrintDateTrue = 1
					End If
				Case 5
					If txtToPrintDate05.Text > "" Then
						strNewRecord = "5"
						strToPrintDate = txtToPrintDate05.Text
						shoToPrintDateTrue = 1
					End If
				Case 6
					If txtToPrintDate06.Text > "" Then
						strNewRecord = "6"
						strToPrintDate = txtToPrintDate06.Text
						shoToPrintDateTrue = 1
					End If
				Case 7
					If txtToPrintDate07.Text > "" Then
						strNewRecord = "7"
						strToPrintDate = txtToPrintDate07.Text
						shoToPrintDateTrue = 1
					End If
				Case 8
					If txtToPrintDate08.Text > "" Then
						strNewRecord = "8"
						strToPrintDate = txtToPrintDate08.Text
						shoToPrintDateTrue = 1
					End If
				Case 9
					If txtToPrintDate09.Text > "" Then
						strNewRecord = "9"
						strToPrintDate = txtToPrintDate09.Text
						shoToPrintDateTrue = 1
					End If
				Case 10
					If txtToPrintDate10.Text > "" Then
						strNewRecord = "10"
						strToPrintDate = txtToPrintDate10.Text
						shoToPrintDateTrue = 1
					End If
				Case 11
					If txtToPrintDate11.Text > "" Then
						strNewRecord = "11"
						strToPrintDate = txtToPrintDate11.Text
						shoToPrintDateTrue = 1
					End If
			End Select

			'final adding of letter
			If shoToPrintDateTrue = 1 Then

				' Each queued letter gets a fresh ID from NewIDNumber, which becomes both its
				' LetterTable RecordID and its DranoRenRI key.
				Call NewIDNumber()
				'if no date in Printed then last printeddate was spaces, not a date
				m_strSQL = "INSERT INTO LetterTable (LetterNumber, Type, AccountNumber,"
				m_strSQL = m_strSQL & " Idnumber, PrintDate, RecordStamp, RecordID, OnlineID)"
				m_strSQL = m_strSQL & " VALUES ('" & strNewRecord & "',"
				m_strSQL = m_strSQL & " '" & strLetterType & "',"
				m_strSQL = m_strSQL & " '" & m_strAccountNumber & "',"
				m_strSQL = m_strSQL & " 'solicitation1',"
				If strToPrintDate = "" Then
					m_strSQL = m_strSQL & " NULL"
				Else
					m_strSQL = m_strSQL & " '" & strToPrintDate & "'"
				End If
				' RecordStamp takes the same UTC text format as the updates above.
				m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
				m_strSQL = m_strSQL & ", '" & m_strNewIDNumber & "'"
				m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				Call WriteData()

				'Mark records for ALL online users to be updated
				strWhichTable = "LetterTable"
				' strOldRecord is reused to hold the new row's ID, so the DranoRenRI statements
				' below refer to the row just inserted.
				strOldRecord = m_strNewIDNumber

				'first delete current ONLY if not marked
				m_strSQL = "DELETE FROM DranoRenRI"
				m_strSQL = m_strSQL & " WHERE RecordID = '" & strOldRecord & "'"
				m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
				m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
				m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

				'10/14/19
				m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

				Call WriteData()

				'then add
				For shoCodeCheck = 1 To p_shoOnlineUsers(p_shoDataBase)
					m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
					m_strSQL = m_strSQL & ") VALUES ("
					m_strSQL = m_strSQL & "'" & strOldRecord & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
					m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCodeCheck) & "'"
					m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
					m_strSQL = m_strSQL & ");"

					'10/14/19
					m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

					Call WriteData()

				Next shoCodeCheck
			End If
		Next lngRowMark

		'now turn off
		m_shoSolicitationLettersChanged = 0

		' The cursor is reset only on this path, after m_shoSolicitationLettersChanged has been
		' cleared on the line above.
		Cursor.Current = System.Windows.Forms.Cursors.Default


	End Sub

End Class
