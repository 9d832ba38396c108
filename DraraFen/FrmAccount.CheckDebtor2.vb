' Collects the second debtor's entries from FrmAccount's text boxes into form-level string
' members, each trimmed and with apostrophes doubled. CheckDebtor2 first edits three boxes in
' place: a new note that is not blank is stamped onto the top of the remarks and then cleared, and
' a blank court name is given the mailing name. Only after those edits does it read the 54 fields
' one by one, so the remarks and court name members include the changes. Each call overwrites
' every member, so the members show the form as it was during the latest call and go stale if the
' boxes change later.
Imports CrystalDecisions
Imports System.Drawing.Color

Partial Public Class FrmAccount
    Inherits Form

    ''' <summary>
    ''' Hold the trimmed, quote-doubled copies of the second debtor's fields built by CheckDebtor2.
    ''' </summary>
    Dim m_strTxtD_LAST_NAME2 As String
    ''' <summary>
    ''' Like the other m_ members, this is Nothing until CheckDebtor2 first runs. After that it
    ''' holds at least an empty string, because Trim of an empty box returns an empty string and the
    ''' assignment is made whatever the box holds.
    ''' </summary>
    Dim m_strTxtD_FIRST_NAME2 As String
    ''' <summary>
    ''' Holds the mailing name after trimming and escaping. The court-name default copies the
    ''' unescaped box text, not this member, so the court name box never receives doubled
    ''' apostrophes from here.
    ''' </summary>
    Dim m_strTxtD_MAILNAME2 As String
    ''' <summary>
    ''' Set from the court name box after the mailing-name default has run, so this member is empty
    ''' only when both the court name and the mailing name were blank.
    ''' </summary>
    Dim m_strTxtD_Name4Court2 As String
    Dim m_strTxtD_ADDRESS2 As String
    Dim m_strTxtD_CITY2 As String
    Dim m_strTxtD_State2 As String
    Dim m_strTxtD_Zip2 As String
    Dim m_strTxtLandlord2 As String
    Dim m_strTxtCountyResidence2 As String
    Dim m_strTxtD_PHONE12 As String
    Dim m_strTxtD_PHONE22 As String
    ''' <summary>
    ''' Holds the text exactly as typed apart from trimming and apostrophe doubling, so dashes or
    ''' spaces inside the number are kept as they are.
    ''' </summary>
    Dim m_strTxtD_SSN2 As String
    Dim m_strTxtD_EMAIL2 As String
    Dim m_strTxtD_DL2 As String
    Dim m_strTxtD_DL_STATE2 As String
    ''' <summary>
    ''' Kept as text. CheckDebtor2 never converts the score to a number, so an entry containing
    ''' letters is stored unchanged.
    ''' </summary>
    Dim m_strTxtScore12 As String
    Dim m_strTxtScore22 As String
    Dim m_strTxtAKA2 As String
    Dim m_strTxtD_SPOUSE_NAME2 As String
    Dim m_strTxtD_SPOUSE_SSN2 As String
    Dim m_strTxtD_SPOUSE_DL2 As String
    Dim m_strTxtD_SPOUSE_DL_STATE2 As String
    Dim m_strTxtENAME2 As String
    Dim m_strTxtEADDRESS2 As String
    Dim m_strTxtEPHONE2 As String
    Dim m_strTxtEContact_Name2 As String
    Dim m_strTxtBANKNAME12 As String
    Dim m_strTxtBADDRESS12 As String
    Dim m_strTxtBankPhone12 As String
    Dim m_strTxtROUTINGNUMBER12 As String
    Dim m_strTxtACCOUNT12 As String
    Dim m_strTxtBANKNAME22 As String
    Dim m_strTxtBADDRESS22 As String
    Dim m_strTxtBankPhone22 As String
    Dim m_strTxtROUTINGNUMBER22 As String
    Dim m_strTxtACCOUNT22 As String
    Dim m_strTxtASSETS12 As String
    Dim m_strTxtASSETS22 As String
    Dim m_strTxtOTHER12 As String
    Dim m_strTxtOTHER22 As String
    Dim m_strTxtOTHER32 As String
    Dim m_strTxtOTHER42 As String
    ''' <summary>
    ''' Holds the full remarks after stamping. When a new note was present, it therefore begins with
    ''' the date, time and user header rather than with the older remarks.
    ''' </summary>
    Dim m_strTxtDebtorRemarks2 As String
    ''' <summary>
    ''' UserDefinedD21 through UserDefinedD210 are ten separate members. Each is filled only from
    ''' the text box of the same name.
    ''' </summary>
    Dim m_strTxtUserDefinedD21 As String
    Dim m_strTxtUserDefinedD22 As String
    Dim m_strTxtUserDefinedD23 As String
    Dim m_strTxtUserDefinedD24 As String
    Dim m_strTxtUserDefinedD25 As String
    Dim m_strTxtUserDefinedD26 As String
    Dim m_strTxtUserDefinedD27 As String
    Dim m_strTxtUserDefinedD28 As String
    Dim m_strTxtUserDefinedD29 As String
    Dim m_strTxtUserDefinedD210 As String

    ''' <summary>
    ''' Prepares the second debtor's form for saving. Any new note is stamped and put on top of the
    ''' remarks, and an empty court name is filled from the mailing name. Each field is then trimmed
    ''' and copied into its m_ member with every apostrophe doubled. Nothing is written to the
    ''' database here. Only the m_ members carry the doubled apostrophes; the text boxes keep their
    ''' single ones, except remarks and court name, which are rewritten above.
    ''' </summary>
    Private Sub CheckDebtor2()

        'check if incoming data is OK

        Cursor.Current = Cursors.WaitCursor

        ' Stays empty unless a new note is present, because the separator is only needed when a
        ' note is being stamped onto the remarks.
        Dim b As String = ""

        'if account has remarks, append them
        If txtNewNotes2.Text.Trim() > "" Then
            'first build a separator
            For intX As Long = 1 To 60
                ' Each pass adds one dash, so after 60 passes b is a line of 60 characters.
                ' Because b is local and starts empty on every call, the separator does not grow
                ' from one call to the next.
                b = b & "-"
            Next

            ' append lineter to beginning of debtor remarks
            ' if NEW NOTES <> ""

            Dim strSaveRemarks2 As String = Trim(txtDebtorRemarks2.Text)
            ' This overwrites the remarks box, so the old remarks must already be held in
            ' strSaveRemarks2. The header is the current date, one space, the time of day, two
            ' spaces, the user entry chosen by p_shoDataBase, and a colon. CStr formats the date
            ' and time in the current culture, so their layout follows the machine's regional
            ' settings.
            txtDebtorRemarks2.Text = CStr(Today) & Space(1) & CStr(TimeOfDay) & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
            ' The trimmed note comes next, then a line break, the 60-dash separator and another
            ' line break. Each stamped note is therefore closed off from whatever follows it.
            txtDebtorRemarks2.Text = txtDebtorRemarks2.Text & Trim(txtNewNotes2.Text) & vbCrLf & b & vbCrLf
            ' The earlier remarks go after the new block, so the newest note is always on top and
            ' older ones move down. Because the saved copy was trimmed, leading or trailing spaces
            ' in the old remarks are dropped each time a note is added.
            txtDebtorRemarks2.Text = txtDebtorRemarks2.Text & strSaveRemarks2

            ' The note box is cleared once its text is merged. If this routine runs again, the
            ' same note is not stamped onto the remarks a second time.
            txtNewNotes2.Text = ""
        End If

        ' This must run before the court name is copied further down; otherwise an empty court
        ' name would be stored even though a mailing name exists. If both are blank, the court
        ' name stays empty.
        If Trim(txtD_Name4Court2.Text) = "" Then
            ' The text box itself is changed, so the user also sees the filled-in court name after
            ' saving.
            txtD_Name4Court2.Text = Trim(txtD_MAILNAME2.Text)                'name in court docs
        End If


        ' This lets the form repaint the rewritten remarks and court name while the wait cursor is
        ' shown. It also runs any queued input before the copies below are taken.
        Application.DoEvents()

        ' Every field below follows the same pattern. The member gets the trimmed text, and if
        ' that text holds an apostrophe it is rebuilt with each apostrophe doubled for the
        ' database. For example, "O'Brien" becomes "O''Brien", and "a''b" becomes "a''''b".
        Dim strTxtD_LAST_NAME2 As String = Trim(txtD_LAST_NAME2.Text)
        ' This plain trimmed copy is what ends up stored when the field has no apostrophe, since
        ' the rebuild below is then skipped.
        m_strTxtD_LAST_NAME2 = Trim(txtD_LAST_NAME2.Text)
        ' InStr gives 0 when the character is absent, so text without an apostrophe skips the
        ' rebuild entirely. Empty text also gives 0.
        If InStr(strTxtD_LAST_NAME2, "'") > 0 Then
            ' The rebuilt text starts empty and is built only when InStr found at least one
            ' apostrophe. Its length is the original length plus one per apostrophe: "O'Neil's"
            ' has 8 characters and 2 apostrophes, so the result has 10.
            Dim strTxtD_LAST_NAME2x As String = ""
            ' Mid is 1-based, so the loop runs from 1 to Len to visit every character once. Each
            ' pass reads from the trimmed local copy, never from the partly built result.
            For intZ = 1 To Len(strTxtD_LAST_NAME2)
                ' Mid with a length of 1 returns exactly one character, and intZ never passes Len,
                ' so no pass reads past the end. A character stored as two UTF-16 halves is
                ' visited twice, and both halves are appended unchanged and in order.
                Dim strIn As String = Mid(strTxtD_LAST_NAME2, intZ, 1)
                ' The extra apostrophe is appended before the original character is, so each
                ' apostrophe comes out as exactly two in a row and no other character changes.
                If strIn = "'" Then strTxtD_LAST_NAME2x = strTxtD_LAST_NAME2x & "'"
                ' Trace for "a'b". Pass 1 appends a, pass 2 appends the extra apostrophe and then
                ' the original one, and pass 3 appends b, giving "a''b".
                strTxtD_LAST_NAME2x = strTxtD_LAST_NAME2x & strIn
            Next
            ' The escaped text replaces the plain copy only in the member. Each run starts again
            ' from the text box, so repeated runs do not double the apostrophes again.
            m_strTxtD_LAST_NAME2 = strTxtD_LAST_NAME2x
        End If

        ' Trim here is the Visual Basic function, which strips spaces only. A tab or line break at
        ' either end of the box is kept in both the local copy and the member.
        Dim strTxtD_FIRST_NAME2 As String = Trim(txtD_FIRST_NAME2.Text)
        ' The member takes a second Trim of the same box rather than the local copy. Both read the
        ' same Text with nothing in between, so they are equal until the rebuild below replaces
        ' the member.
        m_strTxtD_FIRST_NAME2 = Trim(txtD_FIRST_NAME2.Text)
        ' Only the straight apostrophe is matched. A typographic right single quote is a different
        ' character, so it passes through without being doubled.
        If InStr(strTxtD_FIRST_NAME2, "'") > 0 Then
            Dim strTxtD_FIRST_NAME2x As String = ""
            For intZ = 1 To Len(strTxtD_FIRST_NAME2)
                ' strIn is declared inside the loop, so it holds only the current character and is
                ' out of scope after Next.
                Dim strIn As String = Mid(strTxtD_FIRST_NAME2, intZ, 1)
                ' The If adds only the extra apostrophe. The original character is appended on the
                ' next line on every pass, apostrophe or not.
                If strIn = "'" Then strTxtD_FIRST_NAME2x = strTxtD_FIRST_NAME2x & "'"
                strTxtD_FIRST_NAME2x = strTxtD_FIRST_NAME2x & strIn
            Next
            ' Overwriting the member here discards the plain copy set above, so after this block
            ' the member holds only the escaped form.
            m_strTxtD_FIRST_NAME2 = strTxtD_FIRST_NAME2x
        End If

        ' The mailing name box is only read here. The court-name default above copied from it but
        ' left it unchanged.
        Dim strTxtD_MAILNAME2 As String = Trim(txtD_MAILNAME2.Text)
        m_strTxtD_MAILNAME2 = Trim(txtD_MAILNAME2.Text)
        If InStr(strTxtD_MAILNAME2, "'") > 0 Then
            Dim strTxtD_MAILNAME2x As String = ""
            For intZ = 1 To Len(strTxtD_MAILNAME2)
                Dim strIn As String = Mid(strTxtD_MAILNAME2, intZ, 1)
                If strIn = "'" Then strTxtD_MAILNAME2x = strTxtD_MAILNAME2x & "'"
                strTxtD_MAILNAME2x = strTxtD_MAILNAME2x & strIn
            Next
            m_strTxtD_MAILNAME2 = strTxtD_MAILNAME2x
        End If

        ' This reads the court name after the mailing-name default above, so it picks up the
        ' trimmed mailing name when the court box was empty.
        Dim strTxtD_Name4Court2 As String = Trim(txtD_Name4Court2.Text)
        ' When the court name came from the mailing name, this member and the mailing-name member
        ' end up equal. A mailing name of "D'Arcy Lee" gives "D''Arcy Lee" in both.
        m_strTxtD_Name4Court2 = Trim(txtD_Name4Court2.Text)
        If InStr(strTxtD_Name4Court2, "'") > 0 Then
            Dim strTxtD_Name4Court2x As String = ""
            For intZ = 1 To Len(strTxtD_Name4Court2)
                Dim strIn As String = Mid(strTxtD_Name4Court2, intZ, 1)
                If strIn = "'" Then strTxtD_Name4Court2x = strTxtD_Name4Court2x & "'"
                strTxtD_Name4Court2x = strTxtD_Name4Court2x & strIn
            Next
            m_strTxtD_Name4Court2 = strTxtD_Name4Court2x
        End If

        ' A street line such as "12 St Mary's Rd" contains one apostrophe, so it is rebuilt as "12
        ' St Mary''s Rd", one character longer.
        Dim strTxtD_ADDRESS2 As String = Trim(txtD_ADDRESS2.Text)
        m_strTxtD_ADDRESS2 = Trim(txtD_ADDRESS2.Text)
        If InStr(strTxtD_ADDRESS2, "'") > 0 Then
            Dim strTxtD_ADDRESS2x As String = ""
            For intZ = 1 To Len(strTxtD_ADDRESS2)
                Dim strIn As String = Mid(strTxtD_ADDRESS2, intZ, 1)
                If strIn = "'" Then strTxtD_ADDRESS2x = strTxtD_ADDRESS2x & "'"
                strTxtD_ADDRESS2x = strTxtD_ADDRESS2x & strIn
            Next
            ' A street line with two apostrophes grows by two characters here, one for each
            ' apostrophe.
            m_strTxtD_ADDRESS2 = strTxtD_ADDRESS2x
        End If

        ' City text without an apostrophe skips the rebuild, so the member is just the trimmed box
        ' text. For example, " Springfield " becomes "Springfield".
        Dim strTxtD_CITY2 As String = Trim(txtD_CITY2.Text)
        m_strTxtD_CITY2 = Trim(txtD_CITY2.Text)
        If InStr(strTxtD_CITY2, "'") > 0 Then
            Dim strTxtD_CITY2x As String = ""
            For intZ = 1 To Len(strTxtD_CITY2)
                Dim strIn As String = Mid(strTxtD_CITY2, intZ, 1)
                If strIn = "'" Then strTxtD_CITY2x = strTxtD_CITY2x & "'"
                strTxtD_CITY2x = strTxtD_CITY2x & strIn
            Next
            m_strTxtD_CITY2 = strTxtD_CITY2x
        End If

        ' No length or case rule is applied to the state. Whatever the box holds, trimmed, is what
        ' the member gets.
        Dim strTxtD_State2 As String = Trim(txtD_State2.Text)
        m_strTxtD_State2 = Trim(txtD_State2.Text)
        If InStr(strTxtD_State2, "'") > 0 Then
            Dim strTxtD_State2x As String = ""
            For intZ = 1 To Len(strTxtD_State2)
                Dim strIn As String = Mid(strTxtD_State2, intZ, 1)
                If strIn = "'" Then strTxtD_State2x = strTxtD_State2x & "'"
                strTxtD_State2x = strTxtD_State2x & strIn
            Next
            m_strTxtD_State2 = strTxtD_State2x
        End If

        Dim strTxtD_Zip2 As String = Trim(txtD_Zip2.Text)
        m_strTxtD_Zip2 = Trim(txtD_Zip2.Text)
        If InStr(strTxtD_Zip2, "'") > 0 Then
            Dim strTxtD_Zip2x As String = ""
            For intZ = 1 To Len(strTxtD_Zip2)
                Dim strIn As String = Mid(strTxtD_Zip2, intZ, 1)
                If strIn = "'" Then strTxtD_Zip2x = strTxtD_Zip2x & "'"
                strTxtD_Zip2x = strTxtD_Zip2x & strIn
            Next
            m_strTxtD_Zip2 = strTxtD_Zip2x
        End If

        Dim strTxtLandlord2 As String = Trim(TxtLandlord2.Text)
        m_strTxtLandlord2 = Trim(TxtLandlord2.Text)
        If InStr(strTxtLandlord2, "'") > 0 Then
            Dim strTxtLandlord2x As String = ""
            For intZ = 1 To Len(strTxtLandlord2)
                Dim strIn As String = Mid(strTxtLandlord2, intZ, 1)
                If strIn = "'" Then strTxtLandlord2x = strTxtLandlord2x & "'"
                strTxtLandlord2x = strTxtLandlord2x & strIn
            Next
            m_strTxtLandlord2 = strTxtLandlord2x
        End If

        ' Only the ends are trimmed and spaces inside the text are kept, so "  Palm  Beach "
        ' becomes "Palm  Beach" with its double inner space still in place.
        Dim strTxtCountyResidence2 As String = Trim(txtCountyResidence2.Text)
        m_strTxtCountyResidence2 = Trim(txtCountyResidence2.Text)
        If InStr(strTxtCountyResidence2, "'") > 0 Then
            Dim strTxtCountyResidence2x As String = ""
            For intZ = 1 To Len(strTxtCountyResidence2)
                Dim strIn As String = Mid(strTxtCountyResidence2, intZ, 1)
                If strIn = "'" Then strTxtCountyResidence2x = strTxtCountyResidence2x & "'"
                strTxtCountyResidence2x = strTxtCountyResidence2x & strIn
            Next
            m_strTxtCountyResidence2 = strTxtCountyResidence2x
        End If

        ' The two phone boxes are handled one after the other with separate locals and members, so
        ' a value in one cannot reach the other's member.
        Dim strTxtD_PHONE12 As String = Trim(txtD_PHONE12.Text)
        m_strTxtD_PHONE12 = Trim(txtD_PHONE12.Text)
        If InStr(strTxtD_PHONE12, "'") > 0 Then
            Dim strTxtD_PHONE12x As String = ""
            For intZ = 1 To Len(strTxtD_PHONE12)
                Dim strIn As String = Mid(strTxtD_PHONE12, intZ, 1)
                If strIn = "'" Then strTxtD_PHONE12x = strTxtD_PHONE12x & "'"
                strTxtD_PHONE12x = strTxtD_PHONE12x & strIn
            Next
            m_strTxtD_PHONE12 = strTxtD_PHONE12x
        End If

        Dim strTxtD_PHONE22 As String = Trim(txtD_PHONE22.Text)
        m_strTxtD_PHONE22 = Trim(txtD_PHONE22.Text)
        If InStr(strTxtD_PHONE22, "'") > 0 Then
            Dim strTxtD_PHONE22x As String = ""
            For intZ = 1 To Len(strTxtD_PHONE22)
                Dim strIn As String = Mid(strTxtD_PHONE22, intZ, 1)
                If strIn = "'" Then strTxtD_PHONE22x = strTxtD_PHONE22x & "'"
                strTxtD_PHONE22x = strTxtD_PHONE22x & strIn
            Next
            ' The second phone member is final here. It keeps any spaces, dashes or brackets
            ' inside the number, since only the ends were trimmed.
            m_strTxtD_PHONE22 = strTxtD_PHONE22x
        End If

        ' Apostrophes are doubled here as in every other field. The same applies to phones, zip
        ' codes and numbers, so none of them is validated or reformatted in this routine.
        Dim strTxtD_SSN2 As String = Trim(txtD_SSN2.Text)
        ' For an entry without an apostrophe, this plain copy is the final value, dashes included,
        ' because the rebuild below is skipped.
        m_strTxtD_SSN2 = Trim(txtD_SSN2.Text)
        If InStr(strTxtD_SSN2, "'") > 0 Then
            Dim strTxtD_SSN2x As String = ""
            For intZ = 1 To Len(strTxtD_SSN2)
                Dim strIn As String = Mid(strTxtD_SSN2, intZ, 1)
                If strIn = "'" Then strTxtD_SSN2x = strTxtD_SSN2x & "'"
                strTxtD_SSN2x = strTxtD_SSN2x & strIn
            Next
            m_strTxtD_SSN2 = strTxtD_SSN2x
        End If

        ' An email entry is trimmed and escaped like a name. Nothing here checks for an @ sign or
        ' any other format.
        Dim strTxtD_EMAIL2 As String = Trim(txtD_EMAIL2.Text)
        m_strTxtD_EMAIL2 = Trim(txtD_EMAIL2.Text)
        If InStr(strTxtD_EMAIL2, "'") > 0 Then
            Dim strTxtD_EMAIL2x As String = ""
            For intZ = 1 To Len(strTxtD_EMAIL2)
                Dim strIn As String = Mid(strTxtD_EMAIL2, intZ, 1)
                If strIn = "'" Then strTxtD_EMAIL2x = strTxtD_EMAIL2x & "'"
                strTxtD_EMAIL2x = strTxtD_EMAIL2x & strIn
            Next
            m_strTxtD_EMAIL2 = strTxtD_EMAIL2x
        End If

        Dim strTxtD_DL2 As String = Trim(txtD_DL2.Text)
        m_strTxtD_DL2 = Trim(txtD_DL2.Text)
        If InStr(strTxtD_DL2, "'") > 0 Then
            Dim strTxtD_DL2x As String = ""
            For intZ = 1 To Len(strTxtD_DL2)
                Dim strIn As String = Mid(strTxtD_DL2, intZ, 1)
                If strIn = "'" Then strTxtD_DL2x = strTxtD_DL2x & "'"
                strTxtD_DL2x = strTxtD_DL2x & strIn
            Next
            m_strTxtD_DL2 = strTxtD_DL2x
        End If

        ' The DL_STATE text gets no check against any list of values and is copied as typed,
        ' trimmed.
        Dim strTxtD_DL_STATE2 As String = Trim(txtD_DL_STATE2.Text)
        m_strTxtD_DL_STATE2 = Trim(txtD_DL_STATE2.Text)
        If InStr(strTxtD_DL_STATE2, "'") > 0 Then
            Dim strTxtD_DL_STATE2x As String = ""
            For intZ = 1 To Len(strTxtD_DL_STATE2)
                Dim strIn As String = Mid(strTxtD_DL_STATE2, intZ, 1)
                If strIn = "'" Then strTxtD_DL_STATE2x = strTxtD_DL_STATE2x & "'"
                strTxtD_DL_STATE2x = strTxtD_DL_STATE2x & strIn
            Next
            m_strTxtD_DL_STATE2 = strTxtD_DL_STATE2x
        End If

        ' The score stays text. " 700 " is stored as "700", and an entry that is not a number is
        ' stored as typed, because nothing converts or range-checks it.
        Dim strTxtScore12 As String = Trim(txtScore12.Text)
        m_strTxtScore12 = Trim(txtScore12.Text)
        If InStr(strTxtScore12, "'") > 0 Then
            Dim strTxtScore12x As String = ""
            For intZ = 1 To Len(strTxtScore12)
                Dim strIn As String = Mid(strTxtScore12, intZ, 1)
                If strIn = "'" Then strTxtScore12x = strTxtScore12x & "'"
                strTxtScore12x = strTxtScore12x & strIn
            Next
            ' A score member takes this escaped form only if the box held an apostrophe. Otherwise
            ' the plain copy set above remains.
            m_strTxtScore12 = strTxtScore12x
        End If

        Dim strTxtScore22 As String = Trim(txtScore22.Text)
        m_strTxtScore22 = Trim(txtScore22.Text)
        If InStr(strTxtScore22, "'") > 0 Then
            Dim strTxtScore22x As String = ""
            For intZ = 1 To Len(strTxtScore22)
                Dim strIn As String = Mid(strTxtScore22, intZ, 1)
                If strIn = "'" Then strTxtScore22x = strTxtScore22x & "'"
                strTxtScore22x = strTxtScore22x & strIn
            Next
            m_strTxtScore22 = strTxtScore22x
        End If

        ' Every apostrophe in the AKA text is doubled in one pass, however many there are. Three
        ' apostrophes add three characters to the member.
        Dim strTxtAKA2 As String = Trim(txtAKA2.Text)
        m_strTxtAKA2 = Trim(txtAKA2.Text)
        If InStr(strTxtAKA2, "'") > 0 Then
            Dim strTxtAKA2x As String = ""
            For intZ = 1 To Len(strTxtAKA2)
                Dim strIn As String = Mid(strTxtAKA2, intZ, 1)
                If strIn = "'" Then strTxtAKA2x = strTxtAKA2x & "'"
                strTxtAKA2x = strTxtAKA2x & strIn
            Next
            m_strTxtAKA2 = strTxtAKA2x
        End If

        ' The spouse fields are read from their own boxes and, unlike the court name, do not fall
        ' back on any debtor field when empty. An empty spouse box gives an empty member.
        Dim strTxtD_SPOUSE_NAME2 As String = Trim(txtD_SPOUSE_NAME2.Text)
        m_strTxtD_SPOUSE_NAME2 = Trim(txtD_SPOUSE_NAME2.Text)
        If InStr(strTxtD_SPOUSE_NAME2, "'") > 0 Then
            Dim strTxtD_SPOUSE_NAME2x As String = ""
            For intZ = 1 To Len(strTxtD_SPOUSE_NAME2)
                Dim strIn As String = Mid(strTxtD_SPOUSE_NAME2, intZ, 1)
                If strIn = "'" Then strTxtD_SPOUSE_NAME2x = strTxtD_SPOUSE_NAME2x & "'"
                strTxtD_SPOUSE_NAME2x = strTxtD_SPOUSE_NAME2x & strIn
            Next
            m_strTxtD_SPOUSE_NAME2 = strTxtD_SPOUSE_NAME2x
        End If

        Dim strTxtD_SPOUSE_SSN2 As String = Trim(txtD_SPOUSE_SSN2.Text)
        m_strTxtD_SPOUSE_SSN2 = Trim(txtD_SPOUSE_SSN2.Text)
        If InStr(strTxtD_SPOUSE_SSN2, "'") > 0 Then
            Dim strTxtD_SPOUSE_SSN2x As String = ""
            For intZ = 1 To Len(strTxtD_SPOUSE_SSN2)
                Dim strIn As String = Mid(strTxtD_SPOUSE_SSN2, intZ, 1)
                If strIn = "'" Then strTxtD_SPOUSE_SSN2x = strTxtD_SPOUSE_SSN2x & "'"
                strTxtD_SPOUSE_SSN2x = strTxtD_SPOUSE_SSN2x & strIn
            Next
            m_strTxtD_SPOUSE_SSN2 = strTxtD_SPOUSE_SSN2x
        End If

        Dim strTxtD_SPOUSE_DL2 As String = Trim(txtD_SPOUSE_DL2.Text)
        m_strTxtD_SPOUSE_DL2 = Trim(txtD_SPOUSE_DL2.Text)
        If InStr(strTxtD_SPOUSE_DL2, "'") > 0 Then
            Dim strTxtD_SPOUSE_DL2x As String = ""
            For intZ = 1 To Len(strTxtD_SPOUSE_DL2)
                Dim strIn As String = Mid(strTxtD_SPOUSE_DL2, intZ, 1)
                If strIn = "'" Then strTxtD_SPOUSE_DL2x = strTxtD_SPOUSE_DL2x & "'"
                strTxtD_SPOUSE_DL2x = strTxtD_SPOUSE_DL2x & strIn
            Next
            m_strTxtD_SPOUSE_DL2 = strTxtD_SPOUSE_DL2x
        End If

        Dim strTxtD_SPOUSE_DL_STATE2 As String = Trim(txtD_SPOUSE_DL_STATE2.Text)
        m_strTxtD_SPOUSE_DL_STATE2 = Trim(txtD_SPOUSE_DL_STATE2.Text)
        If InStr(strTxtD_SPOUSE_DL_STATE2, "'") > 0 Then
            Dim strTxtD_SPOUSE_DL_STATE2x As String = ""
            For intZ = 1 To Len(strTxtD_SPOUSE_DL_STATE2)
                Dim strIn As String = Mid(strTxtD_SPOUSE_DL_STATE2, intZ, 1)
                If strIn = "'" Then strTxtD_SPOUSE_DL_STATE2x = strTxtD_SPOUSE_DL_STATE2x & "'"
                strTxtD_SPOUSE_DL_STATE2x = strTxtD_SPOUSE_DL_STATE2x & strIn
            Next
            m_strTxtD_SPOUSE_DL_STATE2 = strTxtD_SPOUSE_DL_STATE2x
        End If

        ' ENAME2, EADDRESS2, EPHONE2 and EContact_Name2 are four boxes handled in sequence. None
        ' of them is defaulted from another box the way the court name is.
        Dim strTxtENAME2 As String = Trim(txtENAME2.Text)
        m_strTxtENAME2 = Trim(txtENAME2.Text)
        If InStr(strTxtENAME2, "'") > 0 Then
            Dim strTxtENAME2x As String = ""
            For intZ = 1 To Len(strTxtENAME2)
                Dim strIn As String = Mid(strTxtENAME2, intZ, 1)
                If strIn = "'" Then strTxtENAME2x = strTxtENAME2x & "'"
                strTxtENAME2x = strTxtENAME2x & strIn
            Next
            m_strTxtENAME2 = strTxtENAME2x
        End If

        Dim strTxtEADDRESS2 As String = Trim(txtEADDRESS2.Text)
        m_strTxtEADDRESS2 = Trim(txtEADDRESS2.Text)
        If InStr(strTxtEADDRESS2, "'") > 0 Then
            Dim strTxtEADDRESS2x As String = ""
            For intZ = 1 To Len(strTxtEADDRESS2)
                Dim strIn As String = Mid(strTxtEADDRESS2, intZ, 1)
                If strIn = "'" Then strTxtEADDRESS2x = strTxtEADDRESS2x & "'"
                strTxtEADDRESS2x = strTxtEADDRESS2x & strIn
            Next
            ' The EADDRESS2 value is stored apart from the D_ADDRESS2 value, and neither member
            ' overwrites the other.
            m_strTxtEADDRESS2 = strTxtEADDRESS2x
        End If

        Dim strTxtEPHONE2 As String = Trim(txtEPHONE2.Text)
        m_strTxtEPHONE2 = Trim(txtEPHONE2.Text)
        If InStr(strTxtEPHONE2, "'") > 0 Then
            Dim strTxtEPHONE2x As String = ""
            For intZ = 1 To Len(strTxtEPHONE2)
                Dim strIn As String = Mid(strTxtEPHONE2, intZ, 1)
                If strIn = "'" Then strTxtEPHONE2x = strTxtEPHONE2x & "'"
                strTxtEPHONE2x = strTxtEPHONE2x & strIn
            Next
            m_strTxtEPHONE2 = strTxtEPHONE2x
        End If

        Dim strTxtEContact_Name2 As String = Trim(txtEContact_Name2.Text)
        m_strTxtEContact_Name2 = Trim(txtEContact_Name2.Text)
        If InStr(strTxtEContact_Name2, "'") > 0 Then
            Dim strTxtEContact_Name2x As String = ""
            For intZ = 1 To Len(strTxtEContact_Name2)
                Dim strIn As String = Mid(strTxtEContact_Name2, intZ, 1)
                If strIn = "'" Then strTxtEContact_Name2x = strTxtEContact_Name2x & "'"
                strTxtEContact_Name2x = strTxtEContact_Name2x & strIn
            Next
            m_strTxtEContact_Name2 = strTxtEContact_Name2x
        End If

        ' The ...12 fields and the ...22 fields that follow are two parallel groups handled
        ' identically; each group has its own members.
        Dim strTxtBANKNAME12 As String = Trim(txtBANKNAME12.Text)
        ' The bank name is copied from its own box. If it is empty, its member stays empty even
        ' when the other bank fields are filled, because no field here depends on another.
        m_strTxtBANKNAME12 = Trim(txtBANKNAME12.Text)
        If InStr(strTxtBANKNAME12, "'") > 0 Then
            Dim strTxtBANKNAME12x As String = ""
            For intZ = 1 To Len(strTxtBANKNAME12)
                Dim strIn As String = Mid(strTxtBANKNAME12, intZ, 1)
                If strIn = "'" Then strTxtBANKNAME12x = strTxtBANKNAME12x & "'"
                strTxtBANKNAME12x = strTxtBANKNAME12x & strIn
            Next
            m_strTxtBANKNAME12 = strTxtBANKNAME12x
        End If

        Dim strTxtBADDRESS12 As String = Trim(txtBADDRESS12.Text)
        m_strTxtBADDRESS12 = Trim(txtBADDRESS12.Text)
        If InStr(strTxtBADDRESS12, "'") > 0 Then
            Dim strTxtBADDRESS12x As String = ""
            For intZ = 1 To Len(strTxtBADDRESS12)
                Dim strIn As String = Mid(strTxtBADDRESS12, intZ, 1)
                If strIn = "'" Then strTxtBADDRESS12x = strTxtBADDRESS12x & "'"
                strTxtBADDRESS12x = strTxtBADDRESS12x & strIn
            Next
            m_strTxtBADDRESS12 = strTxtBADDRESS12x
        End If

        Dim strTxtBankPhone12 As String = Trim(txtBankPhone12.Text)
        m_strTxtBankPhone12 = Trim(txtBankPhone12.Text)
        If InStr(strTxtBankPhone12, "'") > 0 Then
            Dim strTxtBankPhone12x As String = ""
            For intZ = 1 To Len(strTxtBankPhone12)
                Dim strIn As String = Mid(strTxtBankPhone12, intZ, 1)
                If strIn = "'" Then strTxtBankPhone12x = strTxtBankPhone12x & "'"
                strTxtBankPhone12x = strTxtBankPhone12x & strIn
            Next
            m_strTxtBankPhone12 = strTxtBankPhone12x
        End If

        ' Because the routing number stays a string, leading zeros survive. "  0123 " is stored as
        ' "0123", not as a number.
        Dim strTxtROUTINGNUMBER12 As String = Trim(txtROUTINGNUMBER12.Text)
        m_strTxtROUTINGNUMBER12 = Trim(txtROUTINGNUMBER12.Text)
        If InStr(strTxtROUTINGNUMBER12, "'") > 0 Then
            Dim strTxtROUTINGNUMBER12x As String = ""
            For intZ = 1 To Len(strTxtROUTINGNUMBER12)
                Dim strIn As String = Mid(strTxtROUTINGNUMBER12, intZ, 1)
                If strIn = "'" Then strTxtROUTINGNUMBER12x = strTxtROUTINGNUMBER12x & "'"
                strTxtROUTINGNUMBER12x = strTxtROUTINGNUMBER12x & strIn
            Next
            m_strTxtROUTINGNUMBER12 = strTxtROUTINGNUMBER12x
        End If

        ' The account number is also stored as trimmed text, with no check that it holds only
        ' digits.
        Dim strTxtACCOUNT12 As String = Trim(txtACCOUNT12.Text)
        m_strTxtACCOUNT12 = Trim(txtACCOUNT12.Text)
        If InStr(strTxtACCOUNT12, "'") > 0 Then
            Dim strTxtACCOUNT12x As String = ""
            For intZ = 1 To Len(strTxtACCOUNT12)
                Dim strIn As String = Mid(strTxtACCOUNT12, intZ, 1)
                If strIn = "'" Then strTxtACCOUNT12x = strTxtACCOUNT12x & "'"
                strTxtACCOUNT12x = strTxtACCOUNT12x & strIn
            Next
            m_strTxtACCOUNT12 = strTxtACCOUNT12x
        End If

        Dim strTxtBANKNAME22 As String = Trim(txtBANKNAME22.Text)
        m_strTxtBANKNAME22 = Trim(txtBANKNAME22.Text)
        If InStr(strTxtBANKNAME22, "'") > 0 Then
            Dim strTxtBANKNAME22x As String = ""
            For intZ = 1 To Len(strTxtBANKNAME22)
                Dim strIn As String = Mid(strTxtBANKNAME22, intZ, 1)
                If strIn = "'" Then strTxtBANKNAME22x = strTxtBANKNAME22x & "'"
                strTxtBANKNAME22x = strTxtBANKNAME22x & strIn
            Next
            m_strTxtBANKNAME22 = strTxtBANKNAME22x
        End If

        Dim strTxtBADDRESS22 As String = Trim(txtBADDRESS22.Text)
        m_strTxtBADDRESS22 = Trim(txtBADDRESS22.Text)
        If InStr(strTxtBADDRESS22, "'") > 0 Then
            Dim strTxtBADDRESS22x As String = ""
            For intZ = 1 To Len(strTxtBADDRESS22)
                Dim strIn As String = Mid(strTxtBADDRESS22, intZ, 1)
                If strIn = "'" Then strTxtBADDRESS22x = strTxtBADDRESS22x & "'"
                strTxtBADDRESS22x = strTxtBADDRESS22x & strIn
            Next
            m_strTxtBADDRESS22 = strTxtBADDRESS22x
        End If

        Dim strTxtBankPhone22 As String = Trim(txtBankPhone22.Text)
        m_strTxtBankPhone22 = Trim(txtBankPhone22.Text)
        If InStr(strTxtBankPhone22, "'") > 0 Then
            Dim strTxtBankPhone22x As String = ""
            For intZ = 1 To Len(strTxtBankPhone22)
                Dim strIn As String = Mid(strTxtBankPhone22, intZ, 1)
                If strIn = "'" Then strTxtBankPhone22x = strTxtBankPhone22x & "'"
                strTxtBankPhone22x = strTxtBankPhone22x & strIn
            Next
            m_strTxtBankPhone22 = strTxtBankPhone22x
        End If

        Dim strTxtROUTINGNUMBER22 As String = Trim(txtROUTINGNUMBER22.Text)
        m_strTxtROUTINGNUMBER22 = Trim(txtROUTINGNUMBER22.Text)
        If InStr(strTxtROUTINGNUMBER22, "'") > 0 Then
            Dim strTxtROUTINGNUMBER22x As String = ""
            For intZ = 1 To Len(strTxtROUTINGNUMBER22)
                Dim strIn As String = Mid(strTxtROUTINGNUMBER22, intZ, 1)
                If strIn = "'" Then strTxtROUTINGNUMBER22x = strTxtROUTINGNUMBER22x & "'"
                strTxtROUTINGNUMBER22x = strTxtROUTINGNUMBER22x & strIn
            Next
            m_strTxtROUTINGNUMBER22 = strTxtROUTINGNUMBER22x
        End If

        Dim strTxtACCOUNT22 As String = Trim(txtACCOUNT22.Text)
        m_strTxtACCOUNT22 = Trim(txtACCOUNT22.Text)
        If InStr(strTxtACCOUNT22, "'") > 0 Then
            Dim strTxtACCOUNT22x As String = ""
            For intZ = 1 To Len(strTxtACCOUNT22)
                Dim strIn As String = Mid(strTxtACCOUNT22, intZ, 1)
                If strIn = "'" Then strTxtACCOUNT22x = strTxtACCOUNT22x & "'"
                strTxtACCOUNT22x = strTxtACCOUNT22x & strIn
            Next
            m_strTxtACCOUNT22 = strTxtACCOUNT22x
        End If

        ' ASSETS12 and then ASSETS22 are copied in that order. Each member depends only on its own
        ' box.
        Dim strTxtASSETS12 As String = Trim(txtASSETS12.Text)
        m_strTxtASSETS12 = Trim(txtASSETS12.Text)
        If InStr(strTxtASSETS12, "'") > 0 Then
            Dim strTxtASSETS12x As String = ""
            For intZ = 1 To Len(strTxtASSETS12)
                Dim strIn As String = Mid(strTxtASSETS12, intZ, 1)
                If strIn = "'" Then strTxtASSETS12x = strTxtASSETS12x & "'"
                strTxtASSETS12x = strTxtASSETS12x & strIn
            Next
            m_strTxtASSETS12 = strTxtASSETS12x
        End If

        Dim strTxtASSETS22 As String = Trim(txtASSETS22.Text)
        m_strTxtASSETS22 = Trim(txtASSETS22.Text)
        If InStr(strTxtASSETS22, "'") > 0 Then
            Dim strTxtASSETS22x As String = ""
            For intZ = 1 To Len(strTxtASSETS22)
                Dim strIn As String = Mid(strTxtASSETS22, intZ, 1)
                If strIn = "'" Then strTxtASSETS22x = strTxtASSETS22x & "'"
                strTxtASSETS22x = strTxtASSETS22x & strIn
            Next
            m_strTxtASSETS22 = strTxtASSETS22x
        End If

        ' The four OTHER boxes follow, numbered 12, 22, 32 and 42. Each has its own local, rebuilt
        ' copy and member.
        Dim strTxtOTHER12 As String = Trim(txtOTHER12.Text)
        m_strTxtOTHER12 = Trim(txtOTHER12.Text)
        If InStr(strTxtOTHER12, "'") > 0 Then
            Dim strTxtOTHER12x As String = ""
            For intZ = 1 To Len(strTxtOTHER12)
                Dim strIn As String = Mid(strTxtOTHER12, intZ, 1)
                If strIn = "'" Then strTxtOTHER12x = strTxtOTHER12x & "'"
                strTxtOTHER12x = strTxtOTHER12x & strIn
            Next
            m_strTxtOTHER12 = strTxtOTHER12x
        End If

        Dim strTxtOTHER22 As String = Trim(txtOTHER22.Text)
        m_strTxtOTHER22 = Trim(txtOTHER22.Text)
        If InStr(strTxtOTHER22, "'") > 0 Then
            Dim strTxtOTHER22x As String = ""
            For intZ = 1 To Len(strTxtOTHER22)
                Dim strIn As String = Mid(strTxtOTHER22, intZ, 1)
                If strIn = "'" Then strTxtOTHER22x = strTxtOTHER22x & "'"
                strTxtOTHER22x = strTxtOTHER22x & strIn
            Next
            m_strTxtOTHER22 = strTxtOTHER22x
        End If

        Dim strTxtOTHER32 As String = Trim(txtOTHER32.Text)
        m_strTxtOTHER32 = Trim(txtOTHER32.Text)
        If InStr(strTxtOTHER32, "'") > 0 Then
            Dim strTxtOTHER32x As String = ""
            For intZ = 1 To Len(strTxtOTHER32)
                Dim strIn As String = Mid(strTxtOTHER32, intZ, 1)
                If strIn = "'" Then strTxtOTHER32x = strTxtOTHER32x & "'"
                strTxtOTHER32x = strTxtOTHER32x & strIn
            Next
            m_strTxtOTHER32 = strTxtOTHER32x
        End If

        Dim strTxtOTHER42 As String = Trim(txtOTHER42.Text)
        m_strTxtOTHER42 = Trim(txtOTHER42.Text)
        If InStr(strTxtOTHER42, "'") > 0 Then
            Dim strTxtOTHER42x As String = ""
            For intZ = 1 To Len(strTxtOTHER42)
                Dim strIn As String = Mid(strTxtOTHER42, intZ, 1)
                If strIn = "'" Then strTxtOTHER42x = strTxtOTHER42x & "'"
                strTxtOTHER42x = strTxtOTHER42x & strIn
            Next
            ' The last of the four OTHER members is set here. The remarks member that follows is
            ' the only one whose box was rewritten earlier in this routine.
            m_strTxtOTHER42 = strTxtOTHER42x
        End If

        ' The remarks are copied only after the new note was stamped onto them, so the stored
        ' value includes the note, the header and the separator. Apostrophes typed in the note are
        ' doubled here along with the older text.
        Dim strTxtDebtorRemarks2 As String = Trim(txtDebtorRemarks2.Text)
        ' With a new note and no earlier remarks, the stamped text ends with a line break after
        ' the separator. Trim removes spaces only, so that line break stays in both the local copy
        ' and the member.
        m_strTxtDebtorRemarks2 = Trim(txtDebtorRemarks2.Text)
        ' The note test above uses String.Trim, which also drops tabs and line breaks. The note
        ' itself is merged with Trim, which drops spaces only, so a note that begins with a line
        ' break keeps it inside the remarks.
        If InStr(strTxtDebtorRemarks2, "'") > 0 Then
            Dim strTxtDebtorRemarks2x As String = ""
            For intZ = 1 To Len(strTxtDebtorRemarks2)
                Dim strIn As String = Mid(strTxtDebtorRemarks2, intZ, 1)
                If strIn = "'" Then strTxtDebtorRemarks2x = strTxtDebtorRemarks2x & "'"
                strTxtDebtorRemarks2x = strTxtDebtorRemarks2x & strIn
            Next
            m_strTxtDebtorRemarks2 = strTxtDebtorRemarks2x
        End If

        ' The numbering runs D21 through D29 and then D210, so the tenth box follows the ninth
        ' here rather than sorting after D21.
        Dim strTxtUserDefinedD21 As String = Trim(txtUserDefinedD21.Text)
        ' This is the first user-defined box. Its local, rebuilt copy and member are separate from
        ' those of the other nine.
        m_strTxtUserDefinedD21 = Trim(txtUserDefinedD21.Text)
        If InStr(strTxtUserDefinedD21, "'") > 0 Then
            Dim strTxtUserDefinedD21x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD21)
                Dim strIn As String = Mid(strTxtUserDefinedD21, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD21x = strTxtUserDefinedD21x & "'"
                strTxtUserDefinedD21x = strTxtUserDefinedD21x & strIn
            Next
            m_strTxtUserDefinedD21 = strTxtUserDefinedD21x
        End If

        Dim strTxtUserDefinedD22 As String = Trim(txtUserDefinedD22.Text)
        ' The member is assigned even when the box is empty. Clearing a user-defined box therefore
        ' clears its member on the next call instead of leaving the old value.
        m_strTxtUserDefinedD22 = Trim(txtUserDefinedD22.Text)
        If InStr(strTxtUserDefinedD22, "'") > 0 Then
            Dim strTxtUserDefinedD22x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD22)
                Dim strIn As String = Mid(strTxtUserDefinedD22, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD22x = strTxtUserDefinedD22x & "'"
                strTxtUserDefinedD22x = strTxtUserDefinedD22x & strIn
            Next
            m_strTxtUserDefinedD22 = strTxtUserDefinedD22x
        End If

        Dim strTxtUserDefinedD23 As String = Trim(txtUserDefinedD23.Text)
        m_strTxtUserDefinedD23 = Trim(txtUserDefinedD23.Text)
        If InStr(strTxtUserDefinedD23, "'") > 0 Then
            Dim strTxtUserDefinedD23x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD23)
                Dim strIn As String = Mid(strTxtUserDefinedD23, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD23x = strTxtUserDefinedD23x & "'"
                strTxtUserDefinedD23x = strTxtUserDefinedD23x & strIn
            Next
            m_strTxtUserDefinedD23 = strTxtUserDefinedD23x
        End If

        Dim strTxtUserDefinedD24 As String = Trim(txtUserDefinedD24.Text)
        m_strTxtUserDefinedD24 = Trim(txtUserDefinedD24.Text)
        If InStr(strTxtUserDefinedD24, "'") > 0 Then
            Dim strTxtUserDefinedD24x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD24)
                Dim strIn As String = Mid(strTxtUserDefinedD24, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD24x = strTxtUserDefinedD24x & "'"
                strTxtUserDefinedD24x = strTxtUserDefinedD24x & strIn
            Next
            ' Boxes D24 through D29 follow the same steps with no extra rule. A value in one box
            ' never affects another box's member.
            m_strTxtUserDefinedD24 = strTxtUserDefinedD24x
        End If

        Dim strTxtUserDefinedD25 As String = Trim(txtUserDefinedD25.Text)
        m_strTxtUserDefinedD25 = Trim(txtUserDefinedD25.Text)
        If InStr(strTxtUserDefinedD25, "'") > 0 Then
            Dim strTxtUserDefinedD25x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD25)
                Dim strIn As String = Mid(strTxtUserDefinedD25, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD25x = strTxtUserDefinedD25x & "'"
                strTxtUserDefinedD25x = strTxtUserDefinedD25x & strIn
            Next
            m_strTxtUserDefinedD25 = strTxtUserDefinedD25x
        End If

        Dim strTxtUserDefinedD26 As String = Trim(txtUserDefinedD26.Text)
        m_strTxtUserDefinedD26 = Trim(txtUserDefinedD26.Text)
        If InStr(strTxtUserDefinedD26, "'") > 0 Then
            Dim strTxtUserDefinedD26x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD26)
                Dim strIn As String = Mid(strTxtUserDefinedD26, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD26x = strTxtUserDefinedD26x & "'"
                strTxtUserDefinedD26x = strTxtUserDefinedD26x & strIn
            Next
            m_strTxtUserDefinedD26 = strTxtUserDefinedD26x
        End If

        Dim strTxtUserDefinedD27 As String = Trim(txtUserDefinedD27.Text)
        m_strTxtUserDefinedD27 = Trim(txtUserDefinedD27.Text)
        If InStr(strTxtUserDefinedD27, "'") > 0 Then
            Dim strTxtUserDefinedD27x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD27)
                Dim strIn As String = Mid(strTxtUserDefinedD27, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD27x = strTxtUserDefinedD27x & "'"
                strTxtUserDefinedD27x = strTxtUserDefinedD27x & strIn
            Next
            m_strTxtUserDefinedD27 = strTxtUserDefinedD27x
        End If

        Dim strTxtUserDefinedD28 As String = Trim(txtUserDefinedD28.Text)
        m_strTxtUserDefinedD28 = Trim(txtUserDefinedD28.Text)
        If InStr(strTxtUserDefinedD28, "'") > 0 Then
            Dim strTxtUserDefinedD28x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD28)
                Dim strIn As String = Mid(strTxtUserDefinedD28, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD28x = strTxtUserDefinedD28x & "'"
                strTxtUserDefinedD28x = strTxtUserDefinedD28x & strIn
            Next
            m_strTxtUserDefinedD28 = strTxtUserDefinedD28x
        End If

        Dim strTxtUserDefinedD29 As String = Trim(txtUserDefinedD29.Text)
        m_strTxtUserDefinedD29 = Trim(txtUserDefinedD29.Text)
        If InStr(strTxtUserDefinedD29, "'") > 0 Then
            Dim strTxtUserDefinedD29x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD29)
                Dim strIn As String = Mid(strTxtUserDefinedD29, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD29x = strTxtUserDefinedD29x & "'"
                strTxtUserDefinedD29x = strTxtUserDefinedD29x & strIn
            Next
            m_strTxtUserDefinedD29 = strTxtUserDefinedD29x
        End If

        ' The tenth user-defined box is the last field read, so its member is the final one set
        ' before the cursor is reset.
        Dim strTxtUserDefinedD210 As String = Trim(txtUserDefinedD210.Text)
        m_strTxtUserDefinedD210 = Trim(txtUserDefinedD210.Text)
        If InStr(strTxtUserDefinedD210, "'") > 0 Then
            Dim strTxtUserDefinedD210x As String = ""
            For intZ = 1 To Len(strTxtUserDefinedD210)
                Dim strIn As String = Mid(strTxtUserDefinedD210, intZ, 1)
                If strIn = "'" Then strTxtUserDefinedD210x = strTxtUserDefinedD210x & "'"
                strTxtUserDefinedD210x = strTxtUserDefinedD210x & strIn
            Next
            ' After this assignment, all 54 members hold values taken during this call, and
            ' nothing later in the routine changes them.
            m_strTxtUserDefinedD210 = strTxtUserDefinedD210x
        End If

        ' The normal cursor returns only when every copy above has been made.
        Cursor.Current = Cursors.Default

    End Sub

End Class
