' Writes the edited debtor back to the databases as SQL text built from the form's text boxes and
' check boxes, then queues change entries in DranoRenRI for the online users. SaveRecord first
' stops on a locked record. If the changed flag is 0, it only clears the WhoOpened mark. If the
' flag is 1, it prepends any new note to the remarks, doubles apostrophes in the free-text boxes,
' derives four-character sound codes for the last and first names, and sends UPDATE statements for
' Debtors, DebtorsOther and LetterTable through WriteDataM, WriteDataW and WriteData. Every
' statement passes through the shared m_strSQL field, with m_strErrorLine set near it. Reads go
' through ReadData or ReadDataM, with m_strWhichRead naming the target table. The queueing step
' runs on every call that gets past the lock check, saved or not.
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from form controls and shared
    ''' fields. p_strFindIDNumber together with p_strOnlineID(p_shoDataBase) picks the row in every
    ''' WHERE clause; m_shoIsLocked and m_shoDebtorChanged choose the path; p_shoOnlineUsers and
    ''' p_strOnlineUsers drive the DranoRenRI inserts. There is no Try block in this method;
    ''' failures are handled, if at all, inside the read and write helpers it calls.
    ''' </summary>
    Private Sub SaveRecord()
        '************************************************************************************************
        'This routine replaces the current record with the changes made.
        '
        '11/25/09 Replacing entire record, rather than updating one fields at a time.
        '************************************************************************************************
        Dim strSoundexLast As String
        ' Holds the finished four-character code for the first name, in the same shape as
        ' strSoundexLast.
        Dim strSoundexFirst As String
        ' Working buffer for one name's code; the loop below pads it and copies its first four
        ' characters into strSoundexLast or strSoundexFirst.
        Dim strSoundex As String
        ' Local statement text; it is copied into m_strSQL before each helper call, because the
        ' helpers read m_strSQL, not this variable.
        Dim strSQL As String
        ' In the sound-code loop it holds the upper-cased trimmed name and then the four-character
        ' result.
        Dim strLine As String = ""
        ' Holds the trimmed text of the box being escaped, and briefly the old remarks while the
        ' new note is prepended.
        Dim strOrgInput As String
        ' Starts empty because the dash loop appends to it; it must hold exactly the 60-dash
        ' separator when the remarks are rebuilt.
        Dim strOrgInput3 As String = ""
        ' Counter for the dash loop and, later, the length of the name being coded.
        Dim lngPointer As Long
        ' Character index in the escaping loops, then the letter index in the sound-code loop, and
        ' finally the row index in the LetterTable and DebtorLetters loops.
        Dim lngStart As Long
        ' Length of the text being escaped; the escaping loop runs from 1 to this value, so an
        ' empty box gives no iterations.
        Dim lngEnd As Long
        ' Holds the escaped copy being built for whichever box is being processed; it is reset to
        ' empty before each box.
        Dim strNewNotes As String
        ' In the escaping loops, the current character; in the sound-code loop, the previous
        ' letter, which is used to skip repeated letters.
        Dim strTemp As String
        ' Selects the name being coded: 1 for the last name, 2 for the first name.
        Dim lngTemp As Long
        ' 1-based index into p_strOnlineUsers for the current database, running up to
        ' p_shoOnlineUsers(p_shoDataBase).
        Dim intPointer As Short
        ' Holds the current single letter while the sound code is built.
        Dim strInsertRecord As String
        ' Holds the RecordID written into DranoRenRI rows: the debtor ID for Debtors and
        ' DebtorsOther, or a RecordID read from LetterTable or DebtorLetters.
        Dim strTable As String
        ' Table name written into the WhichTable column of DranoRenRI and matched in its DELETE.
        Dim strData As String
        ' 1 queues the Debtors row and 2 queues the DebtorsOther row.
        Dim intOnline As Short

        ' The default cursor is restored only as the last statement, so the locked-record exit
        ' below returns without that reset.
        Cursor.Current = Cursors.WaitCursor 'Change mouse

        ' A locked record is refused before anything is written: no WhoOpened clear, no save and
        ' no DranoRenRI queueing.
        If m_shoIsLocked = 1 Then
            MsgBox("This record is locked by: " + m_strWhoOpened + "   You will not be able to save any changes.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Locals are given explicit starting values because several loops append to them or
        ' compare against them.
        strTemp = ""
        strSoundexLast = ""
        strSoundexFirst = ""
        strSQL = ""
        strOrgInput = ""
        lngStart = 0
        lngEnd = 0
        ' The dash loop appends to this value, so it must be empty before the loop runs.
        strOrgInput3 = ""

        ' Runs only for an unlocked, unchanged record with a non-empty ID. It clears WhoOpened so
        ' the record no longer shows as open. A changed record is excluded here because the full
        ' Debtors UPDATE below clears WhoOpened itself.
        If m_shoIsLocked = 0 And p_strFindIDNumber > "" And m_shoDebtorChanged = 0 Then
            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            ' The WHERE clause matches on both the debtor ID and the current database's OnlineID;
            ' every statement in this method uses this same pair of keys.
            strSQL = strSQL + " WHERE IdNumber = '" + p_strFindIDNumber + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            ' Captures the source line number of this statement through a stack frame built with
            ' file information. The value is 0 when no debug symbols are present. ReadData shows
            ' it in its final error message, so it is set near each statement it should identify.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' This clear goes only through WriteOnline, whereas the save path writes through
            ' WriteDataM, WriteDataW and WriteData.
            WriteOnline()
        End If

        ' Every UPDATE in this block depends on this flag being exactly 1. The flag is not reset
        ' here, so resetting it is left to other code.
        If m_shoDebtorChanged = 1 Then '  doing save


            'Adding new notes, if any
            If txtNewNotes.Text.Trim() > "" Then
                lngPointer = 1
                ' Runs while lngPointer goes from 1 to 60, appending one dash each pass, which
                ' builds a 60-character separator line.
                Do Until lngPointer > 60
                    strOrgInput3 = strOrgInput3 + "-"
                    lngPointer = lngPointer + 1
                Loop

                ' The old remarks are saved, trimmed, before the box is overwritten, because the
                ' next lines rebuild the box from scratch.
                strOrgInput = Trim(txtDebtorRemarks.Text)
                ' The header line holds today's date, the time of day and the current database's
                ' user ID, followed by a colon. Date and time are turned into text with the
                ' current culture's format.
                txtDebtorRemarks.Text = Today() & Space(1) & TimeOfDay & Space(2) & (p_strUserID(p_shoDataBase)) & ":" & vbCrLf
                ' The result reads as: header, trimmed new note, dashes, then the old remarks.
                ' Each save with a note therefore puts the newest entry first.
                txtDebtorRemarks.Text = txtDebtorRemarks.Text & Trim(txtNewNotes.Text) & vbCrLf & strOrgInput3 & vbCrLf
                txtDebtorRemarks.Text = txtDebtorRemarks.Text & strOrgInput
            End If

            'handle apostrophe'S
            'Replace single apostope with double apostrope.

            strOrgInput = Trim(txtD_LAST_NAME.Text)
            ' The loop runs only when the text holds an apostrophe, so boxes without one keep
            ' their text as typed, untrimmed. The trimming that the SQL builder applies later
            ' covers those boxes.
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                ' Walks the text one character at a time and emits an extra apostrophe before each
                ' one. For example, O'NEIL becomes O''NEIL, and a two-apostrophe text gains two
                ' characters.
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                ' The doubled text is written back into the box. After a save the box displays the
                ' doubled form, and the UPDATE below reads this box rather than a separate
                ' variable.
                txtD_LAST_NAME.Text = strNewNotes
            End If

            ' The first name is escaped before the sound code is built, so an apostrophe in it
            ' reaches the coding loop doubled. Apostrophes add no digit there.
            strOrgInput = Trim(txtD_FIRST_NAME.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_FIRST_NAME.Text = strNewNotes
            End If

            ' The mailing name is used twice, in the Debtors UPDATE and again as MailingName in
            ' the LetterTable UPDATE; both read this escaped box.
            strOrgInput = Trim(txtD_MAILNAME.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_MAILNAME.Text = strNewNotes
            End If

            ' The street address feeds D_ADDRESS in Debtors and Address in LetterTable.
            strOrgInput = Trim(txtD_ADDRESS.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_ADDRESS.Text = strNewNotes
            End If

            ' The city feeds D_CITY in Debtors and City in LetterTable.
            strOrgInput = Trim(txtD_CITY.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_CITY.Text = strNewNotes
            End If

            ' The state feeds D_State in Debtors and State in LetterTable.
            strOrgInput = Trim(txtD_State.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_State.Text = strNewNotes
            End If

            ' The zip feeds D_Zip in Debtors and Zip in LetterTable, so it is quoted as text, not
            ' as a number.
            strLine = Trim(txtD_Zip.Text)
            strOrgInput = Trim(txtD_Zip.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_Zip.Text = strNewNotes
            End If

            ' Escapes the landlord name, which is written as Landlord. Its date box is handled
            ' separately with an inline Replace.
            strLine = Trim(txtLandlor.Text)
            strOrgInput = Trim(txtLandlor.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtLandlor.Text = strNewNotes
            End If

            ' Escapes the county text written as CountyResidence.
            strLine = Trim(txtCountyResidence.Text)
            strOrgInput = Trim(txtCountyResidence.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtCountyResidence.Text = strNewNotes
            End If


            ' Phone numbers are stored as quoted text, so they get the same escaping even though
            ' they rarely hold apostrophes.
            strLine = Trim(txtD_PHONE1.Text)
            strOrgInput = Trim(txtD_PHONE1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_PHONE1.Text = strNewNotes
            End If

            strLine = Trim(txtD_PHONE2.Text)
            strOrgInput = Trim(txtD_PHONE2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_PHONE2.Text = strNewNotes
            End If

            ' Escapes the SSN text, which is written as quoted text into D_SSN.
            strLine = Trim(txtD_SSN.Text)
            strOrgInput = Trim(txtD_SSN.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_SSN.Text = strNewNotes
            End If

            strLine = Trim(txtD_EMAIL.Text)
            strOrgInput = Trim(txtD_EMAIL.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_EMAIL.Text = strNewNotes
            End If

            ' Escapes the gender text written into D_GENDER.
            strLine = Trim(txtD_GENDER.Text)
            strOrgInput = Trim(txtD_GENDER.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_GENDER.Text = strNewNotes
            End If

            ' Escapes the driver's licence fields, D_DL here and D_DL_STATE next; both go into the
            ' Debtors UPDATE.
            strLine = Trim(txtD_DL.Text)
            strOrgInput = Trim(txtD_DL.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_DL.Text = strNewNotes
            End If

            strLine = Trim(txtD_DL_STATE.Text)
            strOrgInput = Trim(txtD_DL_STATE.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_DL_STATE.Text = strNewNotes
            End If

            ' The score boxes are sent as quoted text, Score1 and Score2, not as numbers.
            strLine = Trim(txtScore1.Text)
            strOrgInput = Trim(txtScore1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtScore1.Text = strNewNotes
            End If

            strLine = Trim(txtScore2.Text)
            strOrgInput = Trim(txtScore2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtScore2.Text = strNewNotes
            End If

            strLine = Trim(txtAKA.Text)
            strOrgInput = Trim(txtAKA.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtAKA.Text = strNewNotes
            End If

            ' Escapes the spouse fields, which go into the Debtors UPDATE; the spouse date of
            ' birth is escaped inline later instead.
            strLine = Trim(txtD_SPOUSE_NAME.Text)
            strOrgInput = Trim(txtD_SPOUSE_NAME.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_SPOUSE_NAME.Text = strNewNotes
            End If

            strLine = Trim(txtD_SPOUSE_SSN.Text)
            strOrgInput = Trim(txtD_SPOUSE_SSN.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_SPOUSE_SSN.Text = strNewNotes
            End If

            strLine = Trim(txtD_SPOUSE_DL.Text)
            strOrgInput = Trim(txtD_SPOUSE_DL.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_SPOUSE_DL.Text = strNewNotes
            End If

            strLine = Trim(txtD_SPOUSE_DL_STATE.Text)
            strOrgInput = Trim(txtD_SPOUSE_DL_STATE.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtD_SPOUSE_DL_STATE.Text = strNewNotes
            End If

            ' From here through the asset and other boxes, the escaped values go only into the
            ' DebtorsOther UPDATE, which is sent through WriteData alone.
            strLine = Trim(txtENAME.Text)
            strOrgInput = Trim(txtENAME.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtENAME.Text = strNewNotes
            End If

            strLine = Trim(txtEADDRESS.Text)
            strOrgInput = Trim(txtEADDRESS.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtEADDRESS.Text = strNewNotes
            End If

            strLine = Trim(txtEPHONE.Text)
            strOrgInput = Trim(txtEPHONE.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtEPHONE.Text = strNewNotes
            End If

            strLine = Trim(txtEContact_Name.Text)
            strOrgInput = Trim(txtEContact_Name.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtEContact_Name.Text = strNewNotes
            End If

            ' Escapes both bank blocks, name, address, phone, routing number and account, in the
            ' same way.
            strLine = Trim(txtBANKNAME1.Text)
            strOrgInput = Trim(txtBANKNAME1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBANKNAME1.Text = strNewNotes
            End If

            strLine = Trim(txtBADDRESS1.Text)
            strOrgInput = Trim(txtBADDRESS1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBADDRESS1.Text = strNewNotes
            End If

            strLine = Trim(txtBankPhone1.Text)
            strOrgInput = Trim(txtBankPhone1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBankPhone1.Text = strNewNotes
            End If

            strLine = Trim(txtROUTINGNUMBER1.Text)
            strOrgInput = Trim(txtROUTINGNUMBER1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtROUTINGNUMBER1.Text = strNewNotes
            End If

            strLine = Trim(txtACCOUNT1.Text)
            strOrgInput = Trim(txtACCOUNT1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtACCOUNT1.Text = strNewNotes
            End If

            strLine = Trim(txtBANKNAME2.Text)
            strOrgInput = Trim(txtBANKNAME2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBANKNAME2.Text = strNewNotes
            End If

            strLine = Trim(txtBADDRESS2.Text)
            strOrgInput = Trim(txtBADDRESS2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBADDRESS2.Text = strNewNotes
            End If

            strLine = Trim(txtBankPhone2.Text)
            strOrgInput = Trim(txtBankPhone2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtBankPhone2.Text = strNewNotes
            End If

            strLine = Trim(txtROUTINGNUMBER2.Text)
            strOrgInput = Trim(txtROUTINGNUMBER2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtROUTINGNUMBER2.Text = strNewNotes
            End If

            strLine = Trim(txtACCOUNT2.Text)
            strOrgInput = Trim(txtACCOUNT2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtACCOUNT2.Text = strNewNotes
            End If

            ' Escapes the asset and other text boxes. Their paired date boxes are not looped here;
            ' Replace escapes them as the SQL is built.
            strLine = Trim(txtAssets.Text)
            strOrgInput = Trim(txtAssets.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtAssets.Text = strNewNotes
            End If

            strLine = Trim(txtAsset2.Text)
            strOrgInput = Trim(txtAsset2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtAsset2.Text = strNewNotes
            End If

            strLine = Trim(txtOther1.Text)
            strOrgInput = Trim(txtOther1.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtOther1.Text = strNewNotes
            End If

            strLine = Trim(txtOther2.Text)
            strOrgInput = Trim(txtOther2.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtOther2.Text = strNewNotes
            End If

            strLine = Trim(txtOther3.Text)
            strOrgInput = Trim(txtOther3.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtOther3.Text = strNewNotes
            End If

            strLine = Trim(txtOther4.Text)
            strOrgInput = Trim(txtOther4.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtOther4.Text = strNewNotes
            End If

            ' Escapes the remarks after the new note has been prepended, so apostrophes in the
            ' note are doubled too.
            strLine = Trim(txtDebtorRemarks.Text)
            strOrgInput = Trim(txtDebtorRemarks.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtDebtorRemarks.Text = strNewNotes
            End If

            'start 02/03/2019
            strLine = Trim(txtUserDefinedD11.Text)
            ' Each of the ten user-defined boxes is escaped; box D11 maps to column UserDefinedD1
            ' and box D110 to UserDefinedD10.
            strOrgInput = Trim(txtUserDefinedD11.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD11.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD12.Text)
            strOrgInput = Trim(txtUserDefinedD12.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD12.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD13.Text)
            strOrgInput = Trim(txtUserDefinedD13.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD13.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD14.Text)
            strOrgInput = Trim(txtUserDefinedD14.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD14.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD15.Text)
            strOrgInput = Trim(txtUserDefinedD15.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD15.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD16.Text)
            strOrgInput = Trim(txtUserDefinedD16.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD16.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD17.Text)
            strOrgInput = Trim(txtUserDefinedD17.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD17.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD18.Text)
            strOrgInput = Trim(txtUserDefinedD18.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD18.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD19.Text)
            strOrgInput = Trim(txtUserDefinedD19.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD19.Text = strNewNotes
            End If

            strLine = Trim(txtUserDefinedD110.Text)
            strOrgInput = Trim(txtUserDefinedD110.Text)
            If InStr(strOrgInput, "'") > 0 Then
                strNewNotes = ""
                lngEnd = Len(strOrgInput)
                lngStart = 1
                Do Until lngStart > lngEnd
                    strTemp = Mid(strOrgInput, lngStart, 1)
                    If strTemp = "'" Then strNewNotes = strNewNotes + "'"
                    strNewNotes = strNewNotes + strTemp
                    lngStart = lngStart + 1
                Loop
                txtUserDefinedD110.Text = strNewNotes
            End If
            'end 02/03/2019

            Application.DoEvents()
            ' Builds a four-character sound code for the last name and then the first name, from
            ' the escaped box text upper-cased. Upper-casing is needed because the letter tests
            ' below compare against capitals only.
            For lngTemp = 1 To 2
                strTemp = ""
                If lngTemp = 1 Then strLine = UCase(Trim(txtD_LAST_NAME.Text))
                If lngTemp = 2 Then strLine = UCase(Trim(txtD_FIRST_NAME.Text))
                ' The first character is kept as is, not turned into a digit. A name that starts
                ' with an apostrophe or digit keeps that character.
                strSoundex = Microsoft.VisualBasic.Left(strLine, 1)
                ' Names of zero or one character skip the digit loop. An empty name pads to
                ' "0000", and the one-letter name A becomes "A000".
                If Len(strLine) > 1 Then
                    lngPointer = Len(strLine)
                    For lngStart = 2 To lngPointer
                        strInsertRecord = Mid(strLine, lngStart, 1)
                        ' A letter equal to the previous letter adds nothing, so doubled letters
                        ' count once. For LLOYD, the second L is skipped, O and Y add nothing and
                        ' D adds 3, giving "L3".
                        If strInsertRecord <> strTemp Then
                            ' Letters are mapped to digits as follows: B P F V give 1; C S G J K Q
                            ' X Z give 2; D T give 3; L gives 4; M N give 5; R gives 6. Other
                            ' characters, vowels included, add nothing.
                            If strInsertRecord = "B" Or strInsertRecord = "P" Or strInsertRecord = "F" Or strInsertRecord = "V" Then strSoundex = strSoundex + "1"
                            If strInsertRecord = "C" Or strInsertRecord = "S" Or strInsertRecord = "G" Or strInsertRecord = "J" Then strSoundex = strSoundex + "2"
                            ' These letters also give 2, and the repeat test compares letters, not
                            ' digits. For JACKSON, C, K and S each add 2 and N adds 5, giving
                            ' "J2225", which is cut to "J222".
                            If strInsertRecord = "K" Or strInsertRecord = "Q" Or strInsertRecord = "X" Or strInsertRecord = "Z" Then strSoundex = strSoundex + "2"
                            If strInsertRecord = "D" Or strInsertRecord = "T" Then strSoundex = strSoundex + "3"
                            If strInsertRecord = "L" Then strSoundex = strSoundex + "4"
                            If strInsertRecord = "M" Or strInsertRecord = "N" Then strSoundex = strSoundex + "5"
                            If strInsertRecord = "R" Then strSoundex = strSoundex + "6"
                        End If
                        ' The previous-letter marker updates for every character, vowels included,
                        ' so a vowel between repeats lets the second one count. For BOBBY, the
                        ' first letter is B, then O, then B adds 1 and the next B is skipped,
                        ' giving "B1".
                        strTemp = strInsertRecord
                    Next
                End If

                ' Padding with four zeros and then keeping four characters gives a fixed length.
                ' For SMITH, the built value S53 becomes S530000, and that is cut to "S530".
                strSoundex = strSoundex + "0000"
                strLine = Microsoft.VisualBasic.Left(strSoundex, 4)
                If lngTemp = 1 Then strSoundexLast = strLine
                If lngTemp = 2 Then strSoundexFirst = strLine
            Next

            'Start 04/04/2019
            If chkMarked.Checked = True Then
                strSQL = "SELECT Marked FROM Debtors WHERE idnumber = '" + p_strFindIDNumber + "'"
                strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Target "M" makes ReadDataM clear and fill m_recSelectM. ReadDataM always uses
                ' its own M connection and leaves m_shoUseDatabase alone.
                m_strWhichRead = "M"
                ReadDataM()
                ' Zero rows covers both a missing row and a read whose three attempts all failed.
                ' In either case a bare row with only the ID and OnlineID is inserted, so the
                ' UPDATE below has something to change.
                If m_recSelectM.Rows.Count = 0 Then
                    strSQL = "INSERT INTO Debtors (idnumber, OnlineID) VALUES"
                    strSQL = strSQL + " ('" + p_strFindIDNumber + "'"
                    strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "');"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    ' The insert goes only to the M database through WriteDataM, matching where
                    ' the row was missing.
                    WriteDataM()
                End If
            End If
            'End 04/04/2019

            'Update database M for unique data
            strSQL = "UPDATE Debtors SET"
            ' Boolean values are written unquoted as the text of Checked.ToString, so a ticked box
            ' produces "Active_Debtor = True".
            strSQL = strSQL + " Active_Debtor = " + chkActiveDebtor.Checked.ToString
            strSQL = strSQL + ", Marked = " + chkMarked.Checked.ToString
            ' The name and address boxes were escaped above, so they are only trimmed here; the
            ' date boxes that follow are escaped inline with Replace.
            strSQL = strSQL + ", D_LAST_NAME = '" + Trim(txtD_LAST_NAME.Text) + "'"
            strSQL = strSQL + ", D_FIRST_NAME = '" + Trim(txtD_FIRST_NAME.Text) + "'"
            strSQL = strSQL + ", D_MAILNAME = '" + Trim(txtD_MAILNAME.Text) + "'"
            strSQL = strSQL + ", D_ADDRESS = '" + Trim(txtD_ADDRESS.Text) + "'"
            strSQL = strSQL + ", D_CITY = '" + Trim(txtD_CITY.Text) + "'"
            strSQL = strSQL + ", D_State = '" + Trim(txtD_State.Text) + "'"
            strSQL = strSQL + ", D_Zip = '" + Trim(txtD_Zip.Text) + "'"

            ' Replace doubles apostrophes in the SQL text without changing the box. Date boxes are
            ' sent as quoted text, so an empty box sends two quotes with nothing between them.
            strSQL = strSQL + ", Address_Date = '" + Replace(Trim(txtAddress_Date.Text), "'", "''") + "'"
            ' An empty address date or an unticked verified box clears the verified date. The box
            ' itself is emptied, so the form shows the cleared value as well.
            If txtAddress_Date.Text = "" Or chkVerifiedAddress.Checked = False Then txtAddress_Verified_Date.Text = ""
            strSQL = strSQL + ", Address_Verified_Date = '" + Replace(Trim(txtAddress_Verified_Date.Text), "'", "''") + "'"
            strSQL = strSQL + ", VerifiedAddress = " + chkVerifiedAddress.Checked.ToString

            ' Both sound codes built above are always written, even when the names did not change.
            strSQL = strSQL + ", SoundExLast = '" + strSoundexLast + "'"
            strSQL = strSQL + ", SoundExFirst = '" + strSoundexFirst + "'"
            strSQL = strSQL + ", Landlord = '" + Trim(txtLandlor.Text) + "'"
            ' An empty landlord date is replaced with the fixed default date literal, and that
            ' literal is also left in the box.
            If txtLandlor_Date.Text = "" Then txtLandlor_Date.Text = "1/1/1900"
            ' This date is not trimmed, unlike the other date boxes, so leading or trailing spaces
            ' are kept.
            strSQL = strSQL + ", Landlord_Date = '" + Replace(txtLandlor_Date.Text, "'", "''") + "'"

            strSQL = strSQL + ", CountyResidence = '" + Trim(txtCountyResidence.Text) + "'"
            strSQL = strSQL + ", D_PHONE1 = '" + Trim(txtD_PHONE1.Text) + "'"
            strSQL = strSQL + ", Phone1Date = '" + Replace(Trim(txtPhone1Date.Text), "'", "''") + "'"
            strSQL = strSQL + ", D_PHONE2 = '" + Trim(txtD_PHONE2.Text) + "'"
            strSQL = strSQL + ", Phone2Date = '" + Replace(Trim(txtPhone2Date.Text), "'", "''") + "'"
            strSQL = strSQL + ", D_SSN = '" + Trim(txtD_SSN.Text) + "'"
            strSQL = strSQL + ", D_DOB = '" + Replace(Trim(txtD_DOB.Text), "'", "''") + "'"
            strSQL = strSQL + ", D_EMAIL = '" + Trim(txtD_EMAIL.Text) + "'"
            strSQL = strSQL + ", D_GENDER = '" + Trim(txtD_GENDER.Text) + "'"
            strSQL = strSQL + ", D_DL = '" + Trim(txtD_DL.Text) + "'"
            strSQL = strSQL + ", D_DL_STATE = '" + Trim(txtD_DL_STATE.Text) + "'"
            strSQL = strSQL + ", Score1 = '" + Trim(txtScore1.Text) + "'"
            strSQL = strSQL + ", Score2 = '" + Trim(txtScore2.Text) + "'"
            strSQL = strSQL + ", AKA = '" + Trim(txtAKA.Text) + "'"
            strSQL = strSQL + ", UserDefinedD1 = '" + Trim(txtUserDefinedD11.Text) + "'"
            strSQL = strSQL + ", UserDefinedD2 = '" + Trim(txtUserDefinedD12.Text) + "'"
            strSQL = strSQL + ", UserDefinedD3 = '" + Trim(txtUserDefinedD13.Text) + "'"
            strSQL = strSQL + ", UserDefinedD4 = '" + Trim(txtUserDefinedD14.Text) + "'"
            strSQL = strSQL + ", UserDefinedD5 = '" + Trim(txtUserDefinedD15.Text) + "'"
            strSQL = strSQL + ", UserDefinedD6 = '" + Trim(txtUserDefinedD16.Text) + "'"
            strSQL = strSQL + ", UserDefinedD7 = '" + Trim(txtUserDefinedD17.Text) + "'"
            strSQL = strSQL + ", UserDefinedD8 = '" + Trim(txtUserDefinedD18.Text) + "'"
            strSQL = strSQL + ", UserDefinedD9 = '" + Trim(txtUserDefinedD19.Text) + "'"
            strSQL = strSQL + ", UserDefinedD10 = '" + Trim(txtUserDefinedD110.Text) + "'"

            strSQL = strSQL + ", D_SPOUSE_NAME = '" + Trim(txtD_SPOUSE_NAME.Text) + "'"
            strSQL = strSQL + ", D_SPOUSE_SSN = '" + Trim(txtD_SPOUSE_SSN.Text) + "'"
            strSQL = strSQL + ", D_SPOUSE_DOB = '" + Replace(Trim(txtD_SPOUSE_DOB.Text), "'", "''") + "'"
            strSQL = strSQL + ", D_SPOUSE_DL = '" + Trim(txtD_SPOUSE_DL.Text) + "'"
            strSQL = strSQL + ", D_SPOUSE_DL_STATE = '" + Trim(txtD_SPOUSE_DL_STATE.Text) + "'"

            ' The combo box text is escaped inline because it was not part of the escaping loops;
            ' it is not trimmed.
            strSQL = strSQL + ", LastResult = '" + Replace(cboLastResult.Text, "'", "''") + "'"
            ' The remarks written here include the prepended note header and separator.
            strSQL = strSQL + ", Remarks = '" + Trim(txtDebtorRemarks.Text) + "'"
            strSQL = strSQL + ", Dead_End = " + chkDead_End.Checked.ToString
            strSQL = strSQL + ", SSI = " + chkSSI.Checked.ToString
            ' DoNotCall is written as a quoted '0' or '1', unlike the other flags, which are
            ' written as unquoted True or False.
            If chkDoNotCall.Checked = False Then strSQL = strSQL + ", DoNotCall = '0'"
            If chkDoNotCall.Checked = True Then strSQL = strSQL + ", DoNotCall = '1'"
            strSQL = strSQL + ", Active_Payment = " + chkActivePayment.Checked.ToString
            strSQL = strSQL + ", Active_Execution = " + chkActiveExecution.Checked.ToString
            strSQL = strSQL + ", Poss_Execution = " + chkPossExecution.Checked.ToString
            strSQL = strSQL + ", Judgment = " + chkIsJudgment.Checked.ToString
            strSQL = strSQL + ", Collection = " + chkIsCollection.Checked.ToString
            strSQL = strSQL + ", UpLow = " + chkUpLow.Checked.ToString
            ' Saving clears WhoOpened as part of the same statement. That is why the separate
            ' clear near the start runs only for unchanged records.
            strSQL = strSQL + ", WhoOpened = ''"
            ' The stamp is the current time converted to UTC and then to text, so its form depends
            ' on the machine's date format.
            strSQL = strSQL + ", RecordStamp = '" + Now.ToUniversalTime + "'"    'runtime
            ' The same ID and OnlineID pair as the other statements limits this UPDATE to the
            ' current debtor in the current database.
            strSQL = strSQL + " WHERE idnumber = '" + p_strFindIDNumber + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' The first copy goes to the M database, whose row was made sure of above when Marked
            ' is checked.
            WriteDataM()

            'replicate to W file
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' The second copy goes through WriteDataW.
            WriteDataW()

            'Replicate to O file
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' The third copy goes through WriteData. That copy is the default connection that
            ' later reads in this method use through ReadData.
            WriteData()

            'Update database Other for Unique data.
            strSQL = "UPDATE DebtorsOther SET"
            strSQL = strSQL + " ENAME = '" + Trim(txtENAME.Text) + "'"
            strSQL = strSQL + ", EADDRESS = '" + Trim(txtEADDRESS.Text) + "'"
            strSQL = strSQL + ", EPHONE = '" + Trim(txtEPHONE.Text) + "'"
            ' The date boxes in this statement are escaped inline with Replace; the text fields
            ' were escaped by the loops above.
            strSQL = strSQL + ", EDATE = '" + Replace(Trim(txtEDATE.Text), "'", "''") + "'"
            strSQL = strSQL + ", EContact_Name = '" + Trim(txtEContact_Name.Text) + "'"
            ' Bank block 1 is written to the unnumbered columns BANKNAME, BADDRESS, BankPhone,
            ' ROUTINGNUMBER and ACCOUNT; block 2 uses columns ending in 2.
            strSQL = strSQL + ", BANKNAME = '" + Trim(txtBANKNAME1.Text) + "'"
            strSQL = strSQL + ", BADDRESS = '" + Trim(txtBADDRESS1.Text) + "'"
            strSQL = strSQL + ", BankPhone = '" + Trim(txtBankPhone1.Text) + "'"
            strSQL = strSQL + ", ROUTINGNUMBER = '" + Trim(txtROUTINGNUMBER1.Text) + "'"
            strSQL = strSQL + ", ACCOUNT = '" + Trim(txtACCOUNT1.Text) + "'"
            strSQL = strSQL + ", BANKDATE = '" + Replace(Trim(txtBANKDATE1.Text), "'", "''") + "'"
            strSQL = strSQL + ", BANKNAME2 = '" + Trim(txtBANKNAME2.Text) + "'"
            strSQL = strSQL + ", BADDRESS2 = '" + Trim(txtBADDRESS2.Text) + "'"
            strSQL = strSQL + ", BankPhone2 = '" + Trim(txtBankPhone2.Text) + "'"
            strSQL = strSQL + ", ROUTINGNUMBER2 = '" + Trim(txtROUTINGNUMBER2.Text) + "'"
            strSQL = strSQL + ", ACCOUNT2 = '" + Trim(txtACCOUNT2.Text) + "'"
            strSQL = strSQL + ", BANKDATE2 = '" + Replace(Trim(txtBANKDATE2.Text), "'", "''") + "'"
            strSQL = strSQL + ", ASSETS = '" + Trim(txtAssets.Text) + "'"
            strSQL = strSQL + ", ASSETSDATE = '" + Replace(Trim(txtASSETSDATE.Text), "'", "''") + "'"
            strSQL = strSQL + ", ASSET2 = '" + Trim(txtAsset2.Text) + "'"
            ' The second asset's date box txtAssetDate2 maps to ASSET2DATE, and the other dates
            ' map by number (txtOtherDate1 to Other1Date, and so on).
            strSQL = strSQL + ", ASSET2DATE = '" + Replace(Trim(txtAssetDate2.Text), "'", "''") + "'"
            strSQL = strSQL + ", OTHER1 = '" + Trim(txtOther1.Text) + "'"
            strSQL = strSQL + ", Other1Date = '" + Replace(Trim(txtOtherDate1.Text), "'", "''") + "'"
            strSQL = strSQL + ", OTHER2 = '" + Trim(txtOther2.Text) + "'"
            strSQL = strSQL + ", Other2Date = '" + Replace(Trim(txtOtherDate2.Text), "'", "''") + "'"
            strSQL = strSQL + ", OTHER3 = '" + Trim(txtOther3.Text) + "'"
            strSQL = strSQL + ", Other3Date = '" + Replace(Trim(txtOtherDate3.Text), "'", "''") + "'"
            strSQL = strSQL + ", OTHER4 = '" + Trim(txtOther4.Text) + "'"
            strSQL = strSQL + ", Other4Date = '" + Replace(Trim(txtOtherDate4.Text), "'", "''") + "'"
            strSQL = strSQL + ", RecordStamp = '" + Now.ToUniversalTime + "'"    'runtime
            strSQL = strSQL + " WHERE idnumber = '" + p_strFindIDNumber + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            'Finishing Debtors file.
            strSQL = "UPDATE Debtors SET"
            strSQL = strSQL + " NoDoPOESearches = " + chkNoDoPOESearches.Checked.ToString
            strSQL = strSQL + ", NoDoBankSearches = " + chkNoDoBankSearches.Checked.ToString

            ' Each of the fifteen search date boxes is checked in turn. An empty box gets the
            ' fixed default date literal, both in the box and in the SQL, so no search date is
            ' ever sent empty.
            If txtSkiptrace_Date.Text = "" Then txtSkiptrace_Date.Text = "1/1/1900"
            If txtSearch02_Date.Text = "" Then txtSearch02_Date.Text = "1/1/1900"
            If txtSearch03_Date.Text = "" Then txtSearch03_Date.Text = "1/1/1900"
            If txtSearch04_Date.Text = "" Then txtSearch04_Date.Text = "1/1/1900"
            If txtSearch05_Date.Text = "" Then txtSearch05_Date.Text = "1/1/1900"
            If txtSearch06_Date.Text = "" Then txtSearch06_Date.Text = "1/1/1900"
            If txtSearch07_Date.Text = "" Then txtSearch07_Date.Text = "1/1/1900"
            If txtSearch08_Date.Text = "" Then txtSearch08_Date.Text = "1/1/1900"
            If txtSearch09_Date.Text = "" Then txtSearch09_Date.Text = "1/1/1900"
            If txtSearch10_Date.Text = "" Then txtSearch10_Date.Text = "1/1/1900"
            If txtSearch11_Date.Text = "" Then txtSearch11_Date.Text = "1/1/1900"
            If txtSearch12_Date.Text = "" Then txtSearch12_Date.Text = "1/1/1900"
            If txtSearch13_Date.Text = "" Then txtSearch13_Date.Text = "1/1/1900"
            If txtSearch14_Date.Text = "" Then txtSearch14_Date.Text = "1/1/1900"
            If txtSearch15_Date.Text = "" Then txtSearch15_Date.Text = "1/1/1900"

            ' Each search writes a Needed flag and its date, the flag unquoted as True or False
            ' and the date quoted and escaped.
            strSQL = strSQL + ", Skiptrace_Needed = " + chkSkiptrace_Needed.Checked.ToString
            strSQL = strSQL + ", Skiptrace_Date = '" + Replace(txtSkiptrace_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search02_Needed = " + chkSearch02_Needed.Checked.ToString
            strSQL = strSQL + ", Search02_Date = '" + Replace(txtSearch02_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search03_Needed = " + chkSearch03_Needed.Checked.ToString
            strSQL = strSQL + ", Search03_Date = '" + Replace(txtSearch03_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search04_Needed = " + chkSearch04_Needed.Checked.ToString
            strSQL = strSQL + ", Search04_Date = '" + Replace(txtSearch04_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search05_Needed = " + chkSearch05_Needed.Checked.ToString
            strSQL = strSQL + ", Search05_Date = '" + Replace(txtSearch05_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search06_Needed = " + chkSearch06_Needed.Checked.ToString
            strSQL = strSQL + ", Search06_Date = '" + Replace(txtSearch06_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search07_Needed = " + chkSearch07_Needed.Checked.ToString
            strSQL = strSQL + ", Search07_Date = '" + Replace(txtSearch07_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search08_Needed = " + chkSearch08_Needed.Checked.ToString
            strSQL = strSQL + ", Search08_Date = '" + Replace(txtSearch08_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search09_Needed = " + chkSearch09_Needed.Checked.ToString
            strSQL = strSQL + ", Search09_Date = '" + Replace(txtSearch09_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search10_Needed = " + chkSearch10_Needed.Checked.ToString
            strSQL = strSQL + ", Search10_Date = '" + Replace(txtSearch10_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search11_Needed = " + chkSearch11_Needed.Checked.ToString
            strSQL = strSQL + ", Search11_Date = '" + Replace(txtSearch11_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search12_Needed = " + chkSearch12_Needed.Checked.ToString
            strSQL = strSQL + ", Search12_Date = '" + Replace(txtSearch12_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search13_Needed = " + chkSearch13_Needed.Checked.ToString
            strSQL = strSQL + ", Search13_Date = '" + Replace(txtSearch13_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search14_Needed = " + chkSearch14_Needed.Checked.ToString
            strSQL = strSQL + ", Search14_Date = '" + Replace(txtSearch14_Date.Text, "'", "''") + "'"
            strSQL = strSQL + ", Search15_Needed = " + chkSearch15_Needed.Checked.ToString
            strSQL = strSQL + ", Search15_Date = '" + Replace(txtSearch15_Date.Text, "'", "''") + "'"
            ' This statement gets its own UTC stamp, taken when the line runs, so it can differ
            ' slightly from the first Debtors UPDATE.
            strSQL = strSQL + ", RecordStamp = '" + Now.ToUniversalTime + "'"    'runtime
            strSQL = strSQL + " WHERE idnumber = '" + p_strFindIDNumber + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' The M database gets this statement first, then WriteData gets the same text;
            ' m_strSQL is reassigned in between for the same reason as above.
            WriteDataM()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            'LetterTable
            strSQL = "UPDATE LetterTable SET"
            strSQL = strSQL + " MailingName = '" + Trim(txtD_MAILNAME.Text) + "'"
            strSQL = strSQL + ", Address = '" + Trim(txtD_ADDRESS.Text) + "'"
            strSQL = strSQL + ", City = '" + Trim(txtD_CITY.Text) + "'"
            strSQL = strSQL + ", State = '" + Trim(txtD_State.Text) + "'"
            strSQL = strSQL + ", Zip = '" + Trim(txtD_Zip.Text) + "'"
            strSQL = strSQL + ", RecordStamp = '" + Now.ToUniversalTime + "'"    'runtime
            strSQL = strSQL + " WHERE idnumber = '" + p_strFindIDNumber + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

        End If  '  doing save

        '15-4016 12/11/2015
        For intOnline = 1 To 2
            strData = "Debtors"
            If intOnline = 2 Then strData = "DebtorsOther"

            strTable = p_strFindIDNumber
            ' The DELETE removes only this record's rows whose Tagged is empty or null. Tagged
            ' rows stay, and the inserts below can add fresh rows beside them.
            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL + " WHERE RecordID = '" + strTable + "'"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
            strSQL = strSQL + " AND WhichTable = '" + strData + "'"
            strSQL = strSQL + " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            ' One row is inserted per online user of the current database, each naming that user
            ' in WhoFor. A user count of 0 skips the loop and leaves only the DELETE's effect.
            For intPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL + ") VALUES ("
                strSQL = strSQL + "'" + strTable + "'"
                strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "'"
                ' p_strOnlineUsers is indexed by database and then by user position, from 1 up to
                ' the count read above.
                strSQL = strSQL + ", '" + p_strOnlineUsers(p_shoDataBase, intPointer) + "'"
                strSQL = strSQL + ", '" + strData + "'"
                strSQL = strSQL + ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
            Next
        Next

        ' Finds this debtor's LetterTable records whose NeedDelete is false or null, so that each
        ' one can be requeued like the debtor rows.
        strSQL = "SELECT RecordID FROM LetterTable WHERE IDNumber = '" + p_strFindIDNumber + "'"
        strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
        strSQL = strSQL + " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Target "1" makes ReadData clear m_recSelect1 before filling it. ReadData then resets
        ' m_strWhichRead to empty and m_shoUseDatabase to 0, so this read uses the default
        ' database choice.
        m_strWhichRead = "1"
        ' If all three read attempts fail, ReadData shows its message and the table may be empty;
        ' the loop below is then skipped.
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            ' Walks the rows by zero-based index, reusing lngStart. For each RecordID it runs the
            ' same DELETE and per-user INSERT pattern used for the debtor rows.
            For lngStart = 0 To m_recSelect1.Rows.Count - 1
                ' The RecordID is read as text and trimmed before it is put into the quoted SQL.
                strTable = Trim(m_recSelect1.Rows(lngStart)("RecordID").ToString)
                strData = "LetterTable"

                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL + " WHERE RecordID = '" + strTable + "'"
                strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
                strSQL = strSQL + " AND WhichTable = '" + strData + "'"
                strSQL = strSQL + " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                For intPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL + ") VALUES ("
                    strSQL = strSQL + "'" + strTable + "'"
                    strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "'"
                    strSQL = strSQL + ", '" + p_strOnlineUsers(p_shoDataBase, intPointer) + "'"
                    strSQL = strSQL + ", '" + strData + "'"
                    strSQL = strSQL + ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If

        ' Repeats the LetterTable pass for DebtorLetters records that are not marked for deletion.
        strSQL = "SELECT RecordID FROM DebtorLetters WHERE IDNumber = '" + p_strFindIDNumber + "'"
        strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
        strSQL = strSQL + " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ' m_recSelect1 is reused; ReadData clears it before filling, so no LetterTable rows carry
        ' over into this pass.
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngStart = 0 To m_recSelect1.Rows.Count - 1
                strTable = Trim(m_recSelect1.Rows(lngStart)("RecordID").ToString)
                ' DebtorLetters is written as the WhichTable value, so the DELETE touches only
                ' rows queued for this table, even when a LetterTable record shares the same
                ' RecordID.
                strData = "DebtorLetters"

                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL + " WHERE RecordID = '" + strTable + "'"
                strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
                strSQL = strSQL + " AND WhichTable = '" + strData + "'"
                strSQL = strSQL + " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                For intPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL + ") VALUES ("
                    strSQL = strSQL + "'" + strTable + "'"
                    strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "'"
                    strSQL = strSQL + ", '" + p_strOnlineUsers(p_shoDataBase, intPointer) + "'"
                    strSQL = strSQL + ", '" + strData + "'"
                    strSQL = strSQL + ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If


        ' Restores the default cursor that was set at the start; the lock exit near the top is the
        ' one return path that skips this line.
        Cursor.Current = Cursors.Default 'Change mouse
    End Sub


End Class
