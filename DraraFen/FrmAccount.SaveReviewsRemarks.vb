' Writes the review schedule and remarks shown on the account form back to the database, then
' rebuilds the DranoRenRI rows for the account with one row per online user. SaveReviewsRemarks
' stops at once when the record is locked. Otherwise it edits the form before building any SQL: it
' clears every review slot whose delete box is ticked, fills empty assignees, and puts any new
' note at the top of the memo. It then doubles quotes in the memo and the ten descriptions by hand
' and builds one UPDATE against ReviewsRemarks or judgment, chosen by p_shoReviewsRemarks. The
' statement goes through m_strSQL to WriteDataH or WriteData, and m_shoReviewsRemarksChanged is
' reset once the whole save has run.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Change flag for reviews and remarks. It is set back to 0 only when SaveReviewsRemarks
    ''' reaches its end, so the locked-record exit leaves it as it was.
    ''' </summary>
    Dim m_shoReviewsRemarksChanged As Int16
    ''' <summary>
    ''' Name used only in the locked-record warning text.
    ''' </summary>
    Dim m_strWhoOpenedJ As String

    ''' <summary>
    ''' Needs m_strAccountNumber and p_shoDataBase set beforehand: the first picks the row to
    ''' update, and the second indexes p_strUserID, p_strOnlineID, p_shoOnlineUsers and
    ''' p_strOnlineUsers. Controls are changed in place before the SQL is built, so the form
    ''' afterwards shows the values that were written.
    ''' </summary>
    Private Sub SaveReviewsRemarks()

        'Saves Reviews and Remarks to judgment table. 

        If m_shoIsLockedJ = 1 Then
            ' The check runs before any control is touched, so a locked record keeps its review
            ' slots, memo and new-note text exactly as they were.
            MsgBox("This record is locked by: " & m_strWhoOpenedJ & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The wait cursor stays on through all the database writes and is put back at the end.
        Cursor.Current = Cursors.WaitCursor
        Dim strDelimiter As String = ""
        Dim strSQL As String = ""
        Dim strFilteredCharacters As String
        Dim m_strThisCharacter As String
        Dim m_strSingleQuote As String
        Dim m_lngCounter1 As Long
        Dim m_lngCounter2 As Long
        Dim m_strRemarks As String
        Dim m_strNotesChanged As String
        Dim m_strReviewDescription1 As String
        Dim m_strReviewDescription2 As String
        Dim m_strReviewDescription3 As String
        Dim m_strReviewDescription4 As String
        Dim m_strReviewDescription5 As String
        Dim m_strReviewDescription6 As String
        Dim m_strReviewDescription7 As String
        Dim m_strReviewDescription8 As String
        Dim m_strReviewDescription9 As String
        Dim m_strReviewDescription10 As String

        ' Using Universal Time to time stamp for sync purposes
        Dim tThisTime As DateTime = DateTime.UtcNow

        ' Scratch array: slot 1 first holds the memo, then slots 1 to 10 are reused for the ten
        ' descriptions.
        Dim filepath(0 To 200) As String

        ' A ticked delete box empties that slot's date, so the UPDATE writes an empty string into
        ' ReviewDateN rather than removing anything.
        If chkDeleteReview1.Checked = True Then
            txtReviewDate1.Text = ""
        End If
        If chkDeleteReview2.Checked = True Then
            txtReviewDate2.Text = ""
        End If
        If chkDeleteReview3.Checked = True Then
            txtReviewDate3.Text = ""
        End If
        If chkDeleteReview4.Checked = True Then
            txtReviewDate4.Text = ""
        End If
        If chkDeleteReview5.Checked = True Then
            txtReviewDate5.Text = ""
        End If
        If chkDeleteReview6.Checked = True Then
            txtReviewDate6.Text = ""
        End If
        If chkDeleteReview7.Checked = True Then
            txtReviewDate7.Text = ""
        End If
        If chkDeleteReview8.Checked = True Then
            txtReviewDate8.Text = ""
        End If
        If chkDeleteReview9.Checked = True Then
            txtReviewDate9.Text = ""
        End If
        If chkDeleteReview10.Checked = True Then
            txtReviewDate10.Text = ""
        End If

        '---------------------------------------------------
        If chkDeleteReview1.Checked = True Then
            m_strReviewDescription1 = ""
        End If
        If chkDeleteReview2.Checked = True Then
            m_strReviewDescription2 = ""
        End If
        If chkDeleteReview3.Checked = True Then
            m_strReviewDescription3 = ""
        End If
        If chkDeleteReview4.Checked = True Then
            m_strReviewDescription4 = ""
        End If
        If chkDeleteReview5.Checked = True Then
            m_strReviewDescription5 = ""
        End If
        If chkDeleteReview6.Checked = True Then
            m_strReviewDescription6 = ""
        End If
        If chkDeleteReview8.Checked = True Then
            m_strReviewDescription8 = ""
        End If
        If chkDeleteReview7.Checked = True Then
            m_strReviewDescription7 = ""
        End If
        If chkDeleteReview9.Checked = True Then
            m_strReviewDescription9 = ""
        End If
        If chkDeleteReview10.Checked = True Then
            m_strReviewDescription10 = ""
        End If

        ' The assignee is cleared together with the date, so the fill-in step below does not give
        ' the slot a name again.
        If chkDeleteReview1.Checked = True Then
            lblReviewAssigned1.Text = ""
        End If
        If chkDeleteReview2.Checked = True Then
            lblReviewAssigned2.Text = ""
        End If
        If chkDeleteReview3.Checked = True Then
            lblReviewAssigned3.Text = ""
        End If
        If chkDeleteReview4.Checked = True Then
            lblReviewAssigned4.Text = ""
        End If
        If chkDeleteReview5.Checked = True Then
            lblReviewAssigned5.Text = ""
        End If
        If chkDeleteReview6.Checked = True Then
            lblReviewAssigned6.Text = ""
        End If
        If chkDeleteReview7.Checked = True Then
            lblReviewAssigned7.Text = ""
        End If
        If chkDeleteReview8.Checked = True Then
            lblReviewAssigned8.Text = ""
        End If
        If chkDeleteReview9.Checked = True Then
            lblReviewAssigned9.Text = ""
        End If
        If chkDeleteReview10.Checked = True Then
            lblReviewAssigned10.Text = ""
        End If

        '---------------------------------------------------
        If chkDeleteReview1.Checked = True Then
            ' Promise amounts are cleared last, which completes the emptying of a deleted slot
            ' across date, assignee and amount.
            txtPTPAmount1.Text = ""
        End If
        If chkDeleteReview2.Checked = True Then
            txtPTPAmount2.Text = ""
        End If
        If chkDeleteReview3.Checked = True Then
            txtPTPAmount3.Text = ""
        End If
        If chkDeleteReview4.Checked = True Then
            txtPTPAmount4.Text = ""
        End If
        If chkDeleteReview5.Checked = True Then
            txtPTPAmount5.Text = ""
        End If
        If chkDeleteReview6.Checked = True Then
            txtPTPAmount6.Text = ""
        End If
        If chkDeleteReview7.Checked = True Then
            txtPTPAmount7.Text = ""
        End If
        If chkDeleteReview8.Checked = True Then
            txtPTPAmount8.Text = ""
        End If
        If chkDeleteReview9.Checked = True Then
            txtPTPAmount9.Text = ""
        End If
        If chkDeleteReview10.Checked = True Then
            txtPTPAmount10.Text = ""
        End If

        ' Any non-empty date compares greater than "", so a dated slot whose assignee is blank or
        ' only spaces takes lblWhoAssigned's text. For example, date "05/01" with assignee "  "
        ' becomes assigned to lblWhoAssigned, while a slot with no date is left alone.
        If txtReviewDate1.Text > "" And Trim(lblReviewAssigned1.Text) = "" Then
            lblReviewAssigned1.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate2.Text > "" And Trim(lblReviewAssigned2.Text) = "" Then
            lblReviewAssigned2.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate3.Text > "" And Trim(lblReviewAssigned3.Text) = "" Then
            lblReviewAssigned3.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate4.Text > "" And Trim(lblReviewAssigned4.Text) = "" Then
            lblReviewAssigned4.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate5.Text > "" And Trim(lblReviewAssigned5.Text) = "" Then
            lblReviewAssigned5.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate6.Text > "" And Trim(lblReviewAssigned6.Text) = "" Then
            lblReviewAssigned6.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate7.Text > "" And Trim(lblReviewAssigned7.Text) = "" Then
            lblReviewAssigned7.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate8.Text > "" And Trim(lblReviewAssigned8.Text) = "" Then
            lblReviewAssigned8.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate9.Text > "" And Trim(lblReviewAssigned9.Text) = "" Then
            lblReviewAssigned9.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate10.Text > "" And Trim(lblReviewAssigned10.Text) = "" Then
            lblReviewAssigned10.Text = lblWhoAssigned.Text
        End If

        ' A new note is merged only if it has something besides spaces; otherwise the memo is
        ' saved unchanged apart from trimming.
        If txtNewNotes.Text.Trim() > "" Then

            ' Builds a separator of 60 hyphens to go between the new entry and the older memo
            ' text.
            For m_lngCounter1 = 1 To 60
                strDelimiter = strDelimiter & "-"
            Next
            ' Keeps the old memo before the text box is overwritten with the new header.
            m_strNotesChanged = Trim(txtMemo.Text)
            ' Header line: today's date, one space, the time, two spaces, this database's user ID
            ' and a colon, with date and time formatted by the current culture.
            txtMemo.Text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
            ' The new note comes before the old text, so the newest entry is on top. For example,
            ' memo "old" plus note "call back" gives the header, then "call back", then the
            ' hyphens, then "old".
            txtMemo.Text = txtMemo.Text & Trim(txtNewNotes.Text) & vbCrLf & strDelimiter & vbCrLf
            txtMemo.Text = txtMemo.Text & m_strNotesChanged
            ' Emptying the new-note box stops the same note from being merged again on the next
            ' save.
            txtNewNotes.Text = ""

        End If

        ' The memo is trimmed before escaping, so leading and trailing blank lines are not stored.
        filepath(1) = Trim(txtMemo.Text)

        ' Runs once, for slot 1 only, doubling each single quote so the memo stays inside its
        ' quoted SQL literal; for example Don't becomes Don''t. Braces are kept in the memo.
        For m_lngCounter2 = 1 To 1

            m_strThisCharacter = filepath(m_lngCounter2)

            ' The text is rebuilt character by character only when it contains a quote; otherwise
            ' it is used as it is.
            If InStr(m_strThisCharacter, "'") > 0 Then
                strFilteredCharacters = ""
                For m_lngCounter1 = 1 To Len(m_strThisCharacter)
                    m_strSingleQuote = Mid(m_strThisCharacter, m_lngCounter1, 1)
                    If m_strSingleQuote = "'" Then strFilteredCharacters = strFilteredCharacters & "'"
                    strFilteredCharacters = strFilteredCharacters & m_strSingleQuote
                Next
                filepath(m_lngCounter2) = strFilteredCharacters
            End If

        Next

        '* # Reassign filepath() array items to their variables
        m_strRemarks = filepath(1)

        ' Slot 1 can be reused here because the escaped memo is already held in m_strRemarks.
        filepath(1) = Trim(txtReviewDescription1.Text)
        filepath(2) = Trim(txtReviewDescription2.Text)
        filepath(3) = Trim(txtReviewDescription3.Text)
        filepath(4) = Trim(txtReviewDescription4.Text)
        filepath(5) = Trim(txtReviewDescription5.Text)
        filepath(6) = Trim(txtReviewDescription6.Text)
        filepath(7) = Trim(txtReviewDescription7.Text)
        filepath(8) = Trim(txtReviewDescription8.Text)
        filepath(9) = Trim(txtReviewDescription9.Text)
        filepath(10) = Trim(txtReviewDescription10.Text)

        For m_lngCounter2 = 1 To 10

            m_strThisCharacter = filepath(m_lngCounter2)

            ' Descriptions get both treatments: quotes are doubled and braces are dropped. For
            ' example a{b'c becomes ab''c.
            If InStr(m_strThisCharacter, "'") > 0 Or InStr(m_strThisCharacter, "{") > 0 Then
                strFilteredCharacters = ""
                For m_lngCounter1 = 1 To Len(m_strThisCharacter)
                    m_strSingleQuote = Mid(m_strThisCharacter, m_lngCounter1, 1)
                    If m_strSingleQuote = "'" Then strFilteredCharacters = strFilteredCharacters & "'"
                    ' An opening brace becomes an empty string, so it is simply left out of the
                    ' rebuilt text.
                    If m_strSingleQuote = "{" Then m_strSingleQuote = ""
                    strFilteredCharacters = strFilteredCharacters & m_strSingleQuote
                Next
                filepath(m_lngCounter2) = strFilteredCharacters
            End If

        Next

        '* # Reassign filepath() array items to their variables
        m_strReviewDescription1 = filepath(1)
        m_strReviewDescription2 = filepath(2)
        m_strReviewDescription3 = filepath(3)
        m_strReviewDescription4 = filepath(4)
        m_strReviewDescription5 = filepath(5)
        m_strReviewDescription6 = filepath(6)
        m_strReviewDescription7 = filepath(7)
        m_strReviewDescription8 = filepath(8)
        m_strReviewDescription9 = filepath(9)
        m_strReviewDescription10 = filepath(10)

        ' Both tables receive the same column list and WHERE clause; only the table name changes.
        If p_shoReviewsRemarks = 1 Then
            strSQL = "UPDATE ReviewsRemarks SET"
        Else
            strSQL = "UPDATE judgment SET"
        End If

        ' Remarks and the descriptions were escaped above and go in directly, while the other
        ' fields are escaped inline with Replace.
        strSQL = strSQL & " Remarks = '" & m_strRemarks & "'"
        ' Dates are stored as the text typed in the box, in whatever format the user entered, or
        ' as an empty string for a cleared slot.
        strSQL = strSQL & ", ReviewDate1 = '" & Replace(Me.txtReviewDate1.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate2 = '" & Replace(Me.txtReviewDate2.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate3 = '" & Replace(Me.txtReviewDate3.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate4 = '" & Replace(Me.txtReviewDate4.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate5 = '" & Replace(Me.txtReviewDate5.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate6 = '" & Replace(Me.txtReviewDate6.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate7 = '" & Replace(Me.txtReviewDate7.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate8 = '" & Replace(Me.txtReviewDate8.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate9 = '" & Replace(Me.txtReviewDate9.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewDate10 = '" & Replace(Me.txtReviewDate10.Text, "'", "''") & "'"

        strSQL = strSQL & ", ReviewAssigned1 = '" & Replace(Me.lblReviewAssigned1.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned2 = '" & Replace(Me.lblReviewAssigned2.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned3 = '" & Replace(Me.lblReviewAssigned3.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned4 = '" & Replace(Me.lblReviewAssigned4.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned5 = '" & Replace(Me.lblReviewAssigned5.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned6 = '" & Replace(Me.lblReviewAssigned6.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned7 = '" & Replace(Me.lblReviewAssigned7.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned8 = '" & Replace(Me.lblReviewAssigned8.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned9 = '" & Replace(Me.lblReviewAssigned9.Text, "'", "''") & "'"
        strSQL = strSQL & ", ReviewAssigned10 = '" & Replace(Me.lblReviewAssigned10.Text, "'", "''") & "'"

        strSQL = strSQL & ", ReviewDescription1 = '" & m_strReviewDescription1 & "'"
        strSQL = strSQL & ", ReviewDescription2 = '" & m_strReviewDescription2 & "'"
        strSQL = strSQL & ", ReviewDescription3 = '" & m_strReviewDescription3 & "'"
        strSQL = strSQL & ", ReviewDescription4 = '" & m_strReviewDescription4 & "'"
        strSQL = strSQL & ", ReviewDescription5 = '" & m_strReviewDescription5 & "'"
        strSQL = strSQL & ", ReviewDescription6 = '" & m_strReviewDescription6 & "'"
        strSQL = strSQL & ", ReviewDescription7 = '" & m_strReviewDescription7 & "'"
        strSQL = strSQL & ", ReviewDescription8 = '" & m_strReviewDescription8 & "'"
        strSQL = strSQL & ", ReviewDescription9 = '" & m_strReviewDescription9 & "'"
        strSQL = strSQL & ", ReviewDescription10 = '" & m_strReviewDescription10 & "'"

        strSQL = strSQL & ", PTPAmount1 = '" & Replace(txtPTPAmount1.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount2 = '" & Replace(txtPTPAmount2.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount3 = '" & Replace(txtPTPAmount3.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount4 = '" & Replace(txtPTPAmount4.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount5 = '" & Replace(txtPTPAmount5.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount6 = '" & Replace(txtPTPAmount6.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount7 = '" & Replace(txtPTPAmount7.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount8 = '" & Replace(txtPTPAmount8.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount9 = '" & Replace(txtPTPAmount9.Text, "'", "''") & "'"
        strSQL = strSQL & ", PTPAmount10 = '" & Replace(txtPTPAmount10.Text, "'", "''") & "'"

        ' The current time in UTC is turned into text by concatenation, so its format follows the
        ' current culture settings.
        strSQL = strSQL & ", RecordStamp = '" & Now().ToUniversalTime() & "'"
        ' The row is matched on both account number and this database's online ID; if no row
        ' matches, nothing is updated.
        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' Records the source line number of this statement for error reporting. The StackFrame is
        ' built with file information, and the value is 0 when no debug symbols are available.
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' The write routines take no arguments, so the statement is placed in m_strSQL just before
        ' each call.
        m_strSQL = strSQL
        ' The same flag that chose the table also chooses the write routine: WriteDataH for
        ' ReviewsRemarks, WriteData for judgment.
        If p_shoReviewsRemarks = 1 Then
            WriteDataH()
        Else
            WriteData()
        End If


        'WriteDataH needs to be here rather than in the function because we are using SaveReviewsRemarks() as a function which 
        'edits various fields within judgment table. 

        If m_shoIsLockedJ = 0 Then
            ' The two branches differ only in the WhichTable value written to DranoRenRI.
            If p_shoReviewsRemarks = 1 Then
                Dim tWhichTable As String = "ReviewsRemarks"
                Dim tRecordID As String = Replace(m_strAccountNumber, "'", "''")
                Dim tOnlineID As String = Replace(p_strOnlineID(p_shoDataBase), "'", "''")
                ' Only untagged rows (Tagged empty or NULL) for this record, online ID and table
                ' are deleted. A user whose row is tagged keeps it and also gets a new untagged
                ' row from the loop below.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & tRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & tOnlineID & "'"
                strSQL = strSQL & " AND WhichTable = '" & tWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"


                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteData()

                ' One insert per online user, each sent by its own WriteData call. For example, 3
                ' users give 3 inserts; a count of 0 inserts nothing, so only tagged rows remain.
                For tShoIndex As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & tRecordID & "'"
                    strSQL = strSQL & ", '" & tOnlineID & "'"
                    ' The user name is escaped here, while the record and online IDs were escaped
                    ' once when the local variables were set.
                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, tShoIndex), "'", "''") & "'"
                    strSQL = strSQL & ", '" & tWhichTable & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Next
            Else

                ' Same delete-then-insert sequence as above, with the rows marked for the judgment
                ' table.
                Dim tWhichTable As String = "judgment"
                Dim tRecordID As String = Replace(m_strAccountNumber, "'", "''")
                Dim tOnlineID As String = Replace(p_strOnlineID(p_shoDataBase), "'", "''")
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & tRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & tOnlineID & "'"
                strSQL = strSQL & " AND WhichTable = '" & tWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSQL
                WriteData()

                ' Writes one untagged judgment row per online user, in the same way as the
                ' ReviewsRemarks loop.
                For tShoIndex As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & tRecordID & "'"
                    strSQL = strSQL & ", '" & tOnlineID & "'"
                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, tShoIndex), "'", "''") & "'"
                    strSQL = strSQL & ", '" & tWhichTable & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSQL
                    WriteData()
                Next

            End If
        End If

        ' Marks the reviews and remarks as saved once every write has been issued.
        m_shoReviewsRemarksChanged = 0

        ' Restores the normal cursor that was swapped for the wait cursor at the start.
        Cursor.Current = Cursors.Default

    End Sub

End Class
