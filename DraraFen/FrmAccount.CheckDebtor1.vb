' Prepares the first debtor's entries on FrmAccount for storage by copying each text box into a
' matching m_str member. CheckDebtor1 works in a fixed order. It stamps any new note onto the top
' of the remarks box, fills an empty court name from the mailing name, and lets pending window
' messages run. Only then does it copy every box. Each copy is trimmed and has its single quotes
' doubled by the same inline loop, which reuses the locals i, varMember1, varTempMember1 and
' varLetter1 for every field. After a call, each member holds its box's text as it stood at that
' moment.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold the trimmed, quote-doubled copies of the first debtor's fields built by CheckDebtor1.
    ''' </summary>
    Dim m_strTxtD_LAST_NAME1 As String
    ''' <summary>
    ''' Like every member here, this has no initializer, so it is Nothing until CheckDebtor1 runs.
    ''' After a run, an empty box gives an empty string rather than Nothing.
    ''' </summary>
    Dim m_strTxtD_FIRST_NAME1 As String
    ''' <summary>
    ''' After a run, this member and m_strTxtD_Name4Court1 are equal whenever the court box was
    ''' blank before the call.
    ''' </summary>
    Dim m_strTxtD_MAILNAME1 As String
    ''' <summary>
    ''' Empty after a run only when the court box and the mailing name box were both blank or held
    ''' only spaces.
    ''' </summary>
    Dim m_strTxtD_Name4Court1 As String
    Dim m_strTxtD_ADDRESS1 As String
    Dim m_strTxtD_CITY1 As String
    Dim m_strTxtD_State1 As String
    Dim m_strTxtD_Zip1 As String
    Dim m_strTxtLandlord1 As String
    Dim m_strTxtCountyResidence1 As String
    Dim m_strTxtD_PHONE11 As String
    Dim m_strTxtD_PHONE21 As String
    Dim m_strTxtD_SSN1 As String
    Dim m_strTxtD_EMAIL1 As String
    Dim m_strTxtD_DL1 As String
    Dim m_strTxtD_DL_STATE1 As String
    Dim m_strTxtScore11 As String
    Dim m_strTxtScore21 As String
    Dim m_strTxtAKA1 As String
    Dim m_strTxtD_SPOUSE_NAME1 As String
    Dim m_strTxtD_SPOUSE_SSN1 As String
    Dim m_strTxtD_SPOUSE_DL1 As String
    Dim m_strTxtD_SPOUSE_DL_STATE1 As String
    Dim m_strTxtENAME1 As String
    Dim m_strTxtEADDRESS1 As String
    Dim m_strTxtEPHONE1 As String
    Dim m_strTxtEContact_Name1 As String
    Dim m_strTxtBANKNAME11 As String
    Dim m_strTxtBADDRESS11 As String
    Dim m_strTxtBankPhone11 As String
    ''' <summary>
    ''' Routing and account numbers stay strings, so leading zeros such as 0012 survive the copy.
    ''' </summary>
    Dim m_strTxtROUTINGNUMBER11 As String
    Dim m_strTxtACCOUNT11 As String
    Dim m_strTxtBANKNAME21 As String
    Dim m_strTxtBADDRESS21 As String
    Dim m_strTxtBankPhone21 As String
    Dim m_strTxtROUTINGNUMBER21 As String
    Dim m_strTxtACCOUNT21 As String
    Dim m_strTxtASSETS11 As String
    Dim m_strTxtASSETS21 As String
    Dim m_strTxtOTHER11 As String
    Dim m_strTxtOTHER21 As String
    Dim m_strTxtOTHER31 As String
    Dim m_strTxtOTHER41 As String
    ''' <summary>
    ''' Unlike the other members, this one can hold text that was never typed into its box: the
    ''' header line and hyphen separator that CheckDebtor1 adds.
    ''' </summary>
    Dim m_strTxtDebtorRemarks1 As String
    Dim m_strTxtUserDefinedD11 As String
    Dim m_strTxtUserDefinedD12 As String
    Dim m_strTxtUserDefinedD13 As String
    Dim m_strTxtUserDefinedD14 As String
    Dim m_strTxtUserDefinedD15 As String
    Dim m_strTxtUserDefinedD16 As String
    Dim m_strTxtUserDefinedD17 As String
    Dim m_strTxtUserDefinedD18 As String
    Dim m_strTxtUserDefinedD19 As String
    Dim m_strTxtUserDefinedD110 As String

    ''' <summary>
    ''' Prepares the form for saving. New notes are stamped onto the top of the remarks, and an
    ''' empty court name is filled from the mailing name. Then every field is copied into its m_str
    ''' member, trimmed and with each single quote doubled. The text boxes keep what was typed,
    ''' apart from the remarks and the court name, which this method rewrites.
    ''' </summary>
    Private Sub CheckDebtor1()
        ' The wait cursor covers the whole method and is set back only at its end.
        Cursor.Current = Cursors.WaitCursor

        ' Starts empty on every call. The loop below appends to it, so it ends at exactly sixty
        ' characters only because of this reset.
        Dim strDebtorRemarksStuff As String = ""
        ' Each For statement loads its start value into i, so whatever an earlier loop left there
        ' never leaks into the next block.
        Dim i As Long

        ' A string compared with "" is greater whenever it has any characters at all. The note is
        ' stripped of all white space first, so a note of only spaces or blank lines adds no
        ' stamp.
        If txtNewNotes1.Text.Trim() > "" Then
            ' Builds the sixty-hyphen separator placed under each new note. The same Long i is
            ' reused by every quote-doubling loop below.
            For i = 1 To 60
                ' Each pass builds a new, longer string. The separator is rebuilt on every call
                ' that stamps a note rather than being kept between calls.
                strDebtorRemarksStuff = strDebtorRemarksStuff + "-"
            Next
            ' The old remarks must be kept first because the next line overwrites the box. They
            ' are trimmed, so leading or trailing spaces and blank lines are dropped each time a
            ' note is stamped.
            Dim strKeepRemarks As String = Trim(txtDebtorRemarks1.Text)
            ' Header line: the date and time as strings in the current culture, with one space
            ' between them and two spaces before the user ID, followed by a colon and a line
            ' break.
            txtDebtorRemarks1.Text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) + ":" + vbNewLine
            ' The new note is trimmed, so spaces or blank lines around it are dropped. The
            ' separator follows on its own line.
            txtDebtorRemarks1.Text = txtDebtorRemarks1.Text + Trim(txtNewNotes1.Text) + vbNewLine + strDebtorRemarksStuff + vbNewLine
            ' Older remarks go last, so the newest entry always sits on top. With the note "Paid
            ' in full" and old remarks "Called", the box becomes the header line, then "Paid in
            ' full", then sixty hyphens, then "Called".
            txtDebtorRemarks1.Text = txtDebtorRemarks1.Text + strKeepRemarks
            ' Clearing the note means a second call before saving does not stamp the same note
            ' twice.
            txtNewNotes1.Text = ""
        End If

        ' This has to run before the court name is copied further down, so that a defaulted name
        ' is trimmed and has its quotes doubled like any other field. A court name of only spaces
        ' counts as empty.
        If Trim(txtD_Name4Court1.Text) = "" Then
            ' The mailing name is trimmed before it is copied, but its own box is left as typed.
            ' If the mailing name is blank too, the court box is set to an empty string and both
            ' members later come out empty.
            txtD_Name4Court1.Text = Trim(txtD_MAILNAME1.Text)
        End If
        ' Lets the form process pending messages so the rewritten remarks and court name are
        ' painted. Any other queued event handlers on the form may also run here, before the
        ' fields below are copied.
        Application.DoEvents()

        ' Holds the trimmed box text being scanned. Every block assigns it first, so no field's
        ' text is carried into the next.
        Dim varMember1 As String
        ' Collects the rebuilt text while quotes are doubled. It is reset to an empty string
        ' inside each block before use.
        Dim varTempMember1 As String
        ' Holds the single character that Mid takes from varMember1 on each pass.
        Dim varLetter1 As String

        ' Every block below follows one pattern. The member first gets the trimmed text, and only
        ' if that text holds a single quote is it rebuilt with each quote doubled. For example
        ' O'Neil becomes O''Neil. An empty box leaves the member as an empty string.
        varMember1 = Trim(txtD_LAST_NAME1.Text)
        ' Reading the box again gives the same text as varMember1, so this member starts equal to
        ' it and changes below only when a quote is present. After the call the box may show
        ' O'Neil while the member holds O''Neil, so the two differ whenever the text holds a
        ' quote.
        m_strTxtD_LAST_NAME1 = Trim(txtD_LAST_NAME1.Text)
        ' InStr returns 0 when no quote is found, so text without quotes keeps the plain trimmed
        ' value set just above.
        If InStr(varMember1, "'") > 0 Then

            ' Without this reset, the rebuilt text of the previous field that held a quote would
            ' be prefixed to this one.
            varTempMember1 = ""
            ' Mid counts from 1, so the loop runs from 1 to the length and visits each character
            ' once.
            For i = 1 To Len(varMember1)
                ' With a length of 1, Mid returns just the character at position i.
                varLetter1 = Mid(varMember1, i, 1)
                ' Only the straight single quote is matched. Typographic apostrophes and double
                ' quotes are copied unchanged.
                If varLetter1 = "'" Then
                    ' The extra quote is appended before the character itself, so every quote
                    ' comes out doubled, including quotes that already stand in a row. For example
                    ' '' becomes ''''.
                    varTempMember1 = varTempMember1 + "'"
                End If
                ' Every character is appended once, so the result grows by one per quote.
                ' O'Neil's, eight characters with two quotes, becomes O''Neil''s at ten.
                varTempMember1 = varTempMember1 + varLetter1
            Next
            ' The member now holds the doubled form. Passing it through this doubling again would
            ' turn each pair into four quotes.
            m_strTxtD_LAST_NAME1 = varTempMember1
        End If

        ' The first name follows the same pattern, so a name like D'Arcy is stored as D''Arcy.
        varMember1 = Trim(txtD_FIRST_NAME1.Text)
        m_strTxtD_FIRST_NAME1 = Trim(txtD_FIRST_NAME1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_FIRST_NAME1 = varTempMember1
        End If

        varMember1 = Trim(txtD_MAILNAME1.Text)
        ' The mailing name gets its own trimmed and doubled copy here. If the court name was
        ' defaulted above, both members end up with the same text.
        m_strTxtD_MAILNAME1 = Trim(txtD_MAILNAME1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_MAILNAME1 = varTempMember1
        End If

        varMember1 = Trim(txtD_Name4Court1.Text)
        ' The court name read here may be the value just copied from the mailing name.
        m_strTxtD_Name4Court1 = Trim(txtD_Name4Court1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_Name4Court1 = varTempMember1
        End If

        ' Line breaks or spaces inside the address are kept; only the two ends are trimmed.
        varMember1 = Trim(txtD_ADDRESS1.Text)
        m_strTxtD_ADDRESS1 = Trim(txtD_ADDRESS1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_ADDRESS1 = varTempMember1
        End If

        ' A city such as Coeur d'Alene is stored as Coeur d''Alene.
        varMember1 = Trim(txtD_CITY1.Text)
        m_strTxtD_CITY1 = Trim(txtD_CITY1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_CITY1 = varTempMember1
        End If

        ' The state text keeps the case it was typed in; nothing here changes letters.
        varMember1 = Trim(txtD_State1.Text)
        m_strTxtD_State1 = Trim(txtD_State1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_State1 = varTempMember1
        End If

        ' A zip of only spaces becomes an empty string after the trim.
        varMember1 = Trim(txtD_Zip1.Text)
        m_strTxtD_Zip1 = Trim(txtD_Zip1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_Zip1 = varTempMember1
        End If

        varMember1 = Trim(TxtLandlord1.Text)
        m_strTxtLandlord1 = Trim(TxtLandlord1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtLandlord1 = varTempMember1
        End If

        varMember1 = Trim(txtCountyResidence1.Text)
        m_strTxtCountyResidence1 = Trim(txtCountyResidence1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtCountyResidence1 = varTempMember1
        End If

        ' Phone text keeps any hyphens, brackets or spaces between the digits; only quotes and the
        ' two ends change.
        varMember1 = Trim(txtD_PHONE11.Text)
        m_strTxtD_PHONE11 = Trim(txtD_PHONE11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_PHONE11 = varTempMember1
        End If

        varMember1 = Trim(txtD_PHONE21.Text)
        m_strTxtD_PHONE21 = Trim(txtD_PHONE21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_PHONE21 = varTempMember1
        End If

        ' The SSN box is copied the same way, so separators typed inside it are kept as they are.
        varMember1 = Trim(txtD_SSN1.Text)
        m_strTxtD_SSN1 = Trim(txtD_SSN1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_SSN1 = varTempMember1
        End If

        ' An e-mail address whose local part contains a quote is stored with that quote doubled.
        varMember1 = Trim(txtD_EMAIL1.Text)
        m_strTxtD_EMAIL1 = Trim(txtD_EMAIL1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_EMAIL1 = varTempMember1
        End If

        varMember1 = Trim(txtD_DL1.Text)
        m_strTxtD_DL1 = Trim(txtD_DL1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_DL1 = varTempMember1
        End If

        varMember1 = Trim(txtD_DL_STATE1.Text)
        m_strTxtD_DL_STATE1 = Trim(txtD_DL_STATE1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_DL_STATE1 = varTempMember1
        End If

        ' Scores are stored as strings; nothing in this block parses them as numbers.
        varMember1 = Trim(txtScore11.Text)
        m_strTxtScore11 = Trim(txtScore11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtScore11 = varTempMember1
        End If

        varMember1 = Trim(txtScore21.Text)
        m_strTxtScore21 = Trim(txtScore21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtScore21 = varTempMember1
        End If

        ' The whole AKA box is treated as one value, however many names it holds, and every quote
        ' in it is doubled.
        varMember1 = Trim(txtAKA1.Text)
        m_strTxtAKA1 = Trim(txtAKA1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtAKA1 = varTempMember1
        End If

        ' Spouse fields use the same pattern. A blank spouse box yields an empty member, not
        ' Nothing.
        varMember1 = Trim(txtD_SPOUSE_NAME1.Text)
        m_strTxtD_SPOUSE_NAME1 = Trim(txtD_SPOUSE_NAME1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_SPOUSE_NAME1 = varTempMember1
        End If

        varMember1 = Trim(txtD_SPOUSE_SSN1.Text)
        m_strTxtD_SPOUSE_SSN1 = Trim(txtD_SPOUSE_SSN1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_SPOUSE_SSN1 = varTempMember1
        End If

        varMember1 = Trim(txtD_SPOUSE_DL1.Text)
        m_strTxtD_SPOUSE_DL1 = Trim(txtD_SPOUSE_DL1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_SPOUSE_DL1 = varTempMember1
        End If

        varMember1 = Trim(txtD_SPOUSE_DL_STATE1.Text)
        m_strTxtD_SPOUSE_DL_STATE1 = Trim(txtD_SPOUSE_DL_STATE1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtD_SPOUSE_DL_STATE1 = varTempMember1
        End If

        ' Employer fields get the same treatment as the debtor fields above.
        varMember1 = Trim(txtENAME1.Text)
        ' An employer name such as Joe's Diner is stored as Joe''s Diner.
        m_strTxtENAME1 = Trim(txtENAME1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtENAME1 = varTempMember1
        End If

        varMember1 = Trim(txtEADDRESS1.Text)
        m_strTxtEADDRESS1 = Trim(txtEADDRESS1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtEADDRESS1 = varTempMember1
        End If

        varMember1 = Trim(txtEPHONE1.Text)
        m_strTxtEPHONE1 = Trim(txtEPHONE1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtEPHONE1 = varTempMember1
        End If

        varMember1 = Trim(txtEContact_Name1.Text)
        m_strTxtEContact_Name1 = Trim(txtEContact_Name1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtEContact_Name1 = varTempMember1
        End If

        ' Two bank entries follow, each with a name, address, phone, routing number and account,
        ' all trimmed and quote-doubled.
        varMember1 = Trim(txtBANKNAME11.Text)
        m_strTxtBANKNAME11 = Trim(txtBANKNAME11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBANKNAME11 = varTempMember1
        End If

        varMember1 = Trim(txtBADDRESS11.Text)
        m_strTxtBADDRESS11 = Trim(txtBADDRESS11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBADDRESS11 = varTempMember1
        End If

        varMember1 = Trim(txtBankPhone11.Text)
        m_strTxtBankPhone11 = Trim(txtBankPhone11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBankPhone11 = varTempMember1
        End If

        ' Leading zeros of a routing number survive, because the text is never converted to a
        ' number.
        varMember1 = Trim(txtROUTINGNUMBER11.Text)
        m_strTxtROUTINGNUMBER11 = Trim(txtROUTINGNUMBER11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtROUTINGNUMBER11 = varTempMember1
        End If

        varMember1 = Trim(txtACCOUNT11.Text)
        m_strTxtACCOUNT11 = Trim(txtACCOUNT11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtACCOUNT11 = varTempMember1
        End If

        ' The second bank entry has its own members, so filling one bank never changes the other's
        ' values.
        varMember1 = Trim(txtBANKNAME21.Text)
        m_strTxtBANKNAME21 = Trim(txtBANKNAME21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBANKNAME21 = varTempMember1
        End If

        varMember1 = Trim(txtBADDRESS21.Text)
        m_strTxtBADDRESS21 = Trim(txtBADDRESS21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBADDRESS21 = varTempMember1
        End If

        varMember1 = Trim(txtBankPhone21.Text)
        m_strTxtBankPhone21 = Trim(txtBankPhone21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtBankPhone21 = varTempMember1
        End If

        varMember1 = Trim(txtROUTINGNUMBER21.Text)
        m_strTxtROUTINGNUMBER21 = Trim(txtROUTINGNUMBER21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtROUTINGNUMBER21 = varTempMember1
        End If

        varMember1 = Trim(txtACCOUNT21.Text)
        m_strTxtACCOUNT21 = Trim(txtACCOUNT21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtACCOUNT21 = varTempMember1
        End If

        ' Asset and other fields are stored trimmed with quotes doubled. Their length and content
        ' are not checked.
        varMember1 = Trim(txtASSETS11.Text)
        m_strTxtASSETS11 = Trim(txtASSETS11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtASSETS11 = varTempMember1
        End If

        varMember1 = Trim(txtASSETS21.Text)
        m_strTxtASSETS21 = Trim(txtASSETS21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtASSETS21 = varTempMember1
        End If

        ' Each of the four other fields is handled on its own. An empty box gives an empty member
        ' even when its neighbours hold text.
        varMember1 = Trim(txtOTHER11.Text)
        m_strTxtOTHER11 = Trim(txtOTHER11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtOTHER11 = varTempMember1
        End If

        varMember1 = Trim(txtOTHER21.Text)
        m_strTxtOTHER21 = Trim(txtOTHER21.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtOTHER21 = varTempMember1
        End If

        varMember1 = Trim(txtOTHER31.Text)
        m_strTxtOTHER31 = Trim(txtOTHER31.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtOTHER31 = varTempMember1
        End If

        varMember1 = Trim(txtOTHER41.Text)
        m_strTxtOTHER41 = Trim(txtOTHER41.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtOTHER41 = varTempMember1
        End If

        ' The remarks are copied only after the stamping at the top of the method. The stored
        ' value therefore includes the new header, note and separator, and any quotes in them are
        ' doubled too.
        varMember1 = Trim(txtDebtorRemarks1.Text)
        ' When no new note was entered, the remarks are copied as they already stand in the box,
        ' with no new header.
        m_strTxtDebtorRemarks1 = Trim(txtDebtorRemarks1.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtDebtorRemarks1 = varTempMember1
        End If

        ' The user-defined fields from txtUserDefinedD11 to txtUserDefinedD110 get the same
        ' treatment as every other field.
        varMember1 = Trim(txtUserDefinedD11.Text)
        ' Each user-defined box has its own member, so a quote in one does not affect any other.
        m_strTxtUserDefinedD11 = Trim(txtUserDefinedD11.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD11 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD12.Text)
        m_strTxtUserDefinedD12 = Trim(txtUserDefinedD12.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD12 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD13.Text)
        m_strTxtUserDefinedD13 = Trim(txtUserDefinedD13.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD13 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD14.Text)
        m_strTxtUserDefinedD14 = Trim(txtUserDefinedD14.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD14 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD15.Text)
        m_strTxtUserDefinedD15 = Trim(txtUserDefinedD15.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD15 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD16.Text)
        m_strTxtUserDefinedD16 = Trim(txtUserDefinedD16.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD16 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD17.Text)
        m_strTxtUserDefinedD17 = Trim(txtUserDefinedD17.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD17 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD18.Text)
        m_strTxtUserDefinedD18 = Trim(txtUserDefinedD18.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD18 = varTempMember1
        End If

        varMember1 = Trim(txtUserDefinedD19.Text)
        m_strTxtUserDefinedD19 = Trim(txtUserDefinedD19.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD19 = varTempMember1
        End If

        ' This is the last block. After it the locals still hold this field's values, but nothing
        ' later in the method reads them.
        varMember1 = Trim(txtUserDefinedD110.Text)
        m_strTxtUserDefinedD110 = Trim(txtUserDefinedD110.Text)
        If InStr(varMember1, "'") > 0 Then

            varTempMember1 = ""
            For i = 1 To Len(varMember1)
                varLetter1 = Mid(varMember1, i, 1)
                If varLetter1 = "'" Then
                    varTempMember1 = varTempMember1 + "'"
                End If
                varTempMember1 = varTempMember1 + varLetter1
            Next
            m_strTxtUserDefinedD110 = varTempMember1
        End If

        ' Reached only when nothing above throws.
        Cursor.Current = Cursors.Default
    End Sub
End Class
