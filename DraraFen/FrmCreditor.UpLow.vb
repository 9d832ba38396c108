' Handles the creditor form's record deletion, database-list selection and field enabling, plus
' the letter-case correction applied when the name, address, city and zip fields lose focus.
' Deletion writes three kinds of SQL in order, each through the shared m_strSQL field and
' WriteData: a NeedDelete flag on the Creditors row, a purge of that record's untagged DranoRenRI
' rows, and one new DranoRenRI row per online user of the current database. The current database
' is the index p_shoDataBase, which the list double-click sets and the delete uses to pick the
' online ID and user list. UpLow reads its input from m_strSender and returns its result in the
' same field, so each caller trims and lowercases text into m_strSender, calls UpLow, then copies
' m_strSender back. The zip handler sets m_strNeedZip, calls GetZip, and then reads m_strZipCity
' and m_strZipState.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports IWshRuntimeLibrary

Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only while cmdSave is visible; otherwise the click does nothing. After a Yes it runs
    ''' three writes in order, each by setting m_strErrorLine and m_strSQL and then calling
    ''' WriteData, and finally closes the form.
    ''' </summary>
    Private Sub CmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Dim strAnswer As MsgBoxResult
        Dim shoWhichItem As Short
        Dim strWhichTable As String
        Dim strWhichKey As String
        Dim strThisSQL As String

        If cmdSave.Visible = True Then
            ' DefaultButton2 makes No the default button, so pressing Enter at this prompt cancels
            ' the delete.
            strAnswer = MsgBox("Are you sure you want to Permanently Delete this Client Lead?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "DELETE Client Lead?")
            If strAnswer = MsgBoxResult.No Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            'First things first, mark the Creditor for Deletion
            strThisSQL = "UPDATE Creditors SET NeedDelete = True"
            ' Single quotes in key values are doubled so that a key containing an apostrophe stays
            ' inside the SQL string literal.
            strThisSQL = strThisSQL & " WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
            strThisSQL = strThisSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' Records this statement's source line for error reporting; StackFrame(True) only
            ' yields a nonzero line when debug symbols are available, otherwise GetFileLineNumber
            ' returns 0.
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strSQL = strThisSQL
            Call WriteData()
            strWhichTable = "Creditors"
            strWhichKey = p_strFindIDNumber
            ' Untagged pending rows for this record are removed before the new ones are inserted,
            ' so repeating the delete does not pile up duplicate rows; rows with a Tagged value
            ' are kept. strWhichTable is the literal Creditors, so it needs no quote escaping.
            strThisSQL = "DELETE FROM DranoRenRI"
            strThisSQL = strThisSQL & " WHERE RecordID = '" & Replace(strWhichKey, "'", "''") & "'"
            strThisSQL = strThisSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strThisSQL = strThisSQL & " AND WhichTable = '" & strWhichTable & "'"
            strThisSQL = strThisSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strSQL = strThisSQL
            Call WriteData()
            ' One INSERT per online user of the current database, with users indexed from 1. With
            ' a count of 0 the body never runs and only the flag and the purge are written.
            ' Example: three users give three rows that differ only in WhoFor.
            For shoWhichItem = 1 To p_shoOnlineUsers(p_shoDataBase)
                'Now write to each file that needs to know we want to delete this.
                strThisSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strThisSQL = strThisSQL & ") VALUES ("
                strThisSQL = strThisSQL & "'" & Replace(strWhichKey, "'", "''") & "'"
                strThisSQL = strThisSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' WhoFor takes the user name from p_strOnlineUsers, indexed by database and then
                ' by user.
                strThisSQL = strThisSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoWhichItem), "'", "''") & "'"
                strThisSQL = strThisSQL & ", '" & strWhichTable & "'"
                strThisSQL = strThisSQL & ");"
                m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                m_strSQL = strThisSQL
                Call WriteData()
            Next shoWhichItem
            ' Both flags are set before Close, so they are already in place when the form's
            ' closing events run.
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()

        End If

    End Sub
    ''' <summary>
    ''' Runs for both first and last name. With chkUpLow checked and non-blank text, the text is
    ''' trimmed, lowercased and recased by UpLow through m_strSender. sender is used late-bound, so
    ''' it must be a control with a Text property.
    ''' </summary>
    Private Sub CreditorTabName1_Leave(sender As Object, e As EventArgs) Handles txtC_PrimaryLastName.Leave, txtC_PrimaryFirstName.Leave
        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If

        ' A blank mail name, or one still equal to just the first or last name, is rebuilt as
        ' first then last name. Trim drops the joining space when one part is empty, e.g. first
        ' John with a blank last name gives John.
        If txtC_PrimaryMailname.Text = "" Or txtC_PrimaryMailname.Text = txtC_PrimaryLastName.Text Or txtC_PrimaryMailname.Text = txtC_PrimaryFirstName.Text Then
            txtC_PrimaryMailname.Text = Trim(txtC_PrimaryFirstName.Text & " " & txtC_PrimaryLastName.Text)
        End If
        ' The two Changed fields cache the names last seen. Any change to either name rebuilds the
        ' mail name, overwriting a hand-edited one, and refreshes the cache, so leaving a field
        ' without changing it keeps the mail name.
        If Trim(txtC_PrimaryLastName.Text) <> m_strCreditorLastNameChanged Or Trim(txtC_PrimaryFirstName.Text) <> m_strCreditorFirstNameChanged Then
            txtC_PrimaryMailname.Text = Trim(txtC_PrimaryFirstName.Text & " " & txtC_PrimaryLastName.Text)
            m_strCreditorLastNameChanged = Trim(txtC_PrimaryLastName.Text)
            m_strCreditorFirstNameChanged = Trim(txtC_PrimaryFirstName.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same case correction as the name handler, for both address lines and the city; the mail name
    ''' is not touched here.
    ''' </summary>
    Private Sub CreditorTabAddress1_Leave(sender As Object, e As EventArgs) Handles txtC_PrimaryAddress2.Leave, txtC_PrimaryAddress1.Leave, txtC_PrimaryCity.Leave
        If chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If
    End Sub
    ''' <summary>
    ''' A lookup runs only when city or state is blank and the zip is not; if both are already
    ''' filled, the zip is not looked up.
    ''' </summary>
    Private Sub TxtC_PrimaryZip_Leave(sender As Object, e As EventArgs) Handles txtC_PrimaryZip.Leave
        'If state or city is missing, look up the zip code
        If InStr(Trim(sender.Text), "'") > 0 Then
            ' A zip containing an apostrophe is cleared, which also prevents the lookup below.
            sender.Text = ""
        End If
        ' Set before GetZip is called; afterwards the handler reads m_strZipCity and
        ' m_strZipState.
        m_strNeedZip = Trim(sender.Text)

        If Trim(txtC_PrimaryCity.Text) = "" Or Trim(txtC_PrimaryState.Text) = "" Then
            If m_strNeedZip > "" Then
                Call GetZip()
                ' When chkUpLow is checked, the looked-up city gets the same lowercase-then-UpLow
                ' treatment as typed text.
                If chkUpLow.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    Call UpLow()
                    m_strZipCity = m_strSender
                End If
                ' Each looked-up value is written only when non-empty, but then it replaces the
                ' field even if that field was filled: a typed city is replaced when only the
                ' state was blank.
                If m_strZipState > "" Then txtC_PrimaryState.Text = m_strZipState
                If m_strZipCity > "" Then txtC_PrimaryCity.Text = m_strZipCity
            End If

        End If
    End Sub
    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick
        If sender.SelectedIndex > -1 Then
            ' The database number is Val of only the last character of the selected item's text,
            ' so only a single trailing digit counts: an item ending in 3 selects database 3, and
            ' a non-digit ending gives 0.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(sender.Text, 1))
            Panel1.Visible = False
            ' DoEvents processes pending window messages, so the form repaints with the panel
            ' hidden before DoOnShow runs.
            Application.DoEvents()
            Call DoOnShow()
        End If
    End Sub
    ''' <summary>
    ''' Unlocks the editing buttons and the data-entry controls for the current record.
    ''' </summary>
    Private Sub EnableFields()

        cmdSave.Enabled = True
        cmdCancel.Enabled = True
        cmdDelete.Enabled = True
        cmdSpellCheck.Enabled = True

        txtUserName.Enabled = True
        txtCPassword.Enabled = True
        txtC_CreditorsIDName.Enabled = True
        txtOriginalIDName.Enabled = True

        txtC_PrimaryLastName.Enabled = True
        txtC_PrimaryFirstName.Enabled = True
        txtC_PrimaryDOB.Enabled = True
        txtC_PrimarySSN.Enabled = True
        txtC_PrimaryPhone1.Enabled = True
        txtC_PrimaryMailname.Enabled = True
        txtC_PrimaryMailname2.Enabled = True
        txtC_PrimaryPhone2.Enabled = True
        txtC_PrimaryEmail.Enabled = True
        txtC_PrimaryAddress1.Enabled = True
        txtC_PrimaryAddress2.Enabled = True
        txtC_PrimaryCity.Enabled = True
        txtC_PrimaryState.Enabled = True
        txtC_PrimaryZip.Enabled = True

        txtCreditorOther.Enabled = True
        txtLocation.Enabled = True
        txtEstValue.Enabled = True
        txtLastContact.Enabled = True
        txtNextContact.Enabled = True
        txtDebtType.Enabled = True
        txtWebsite.Enabled = True
        txtWorkAddress.Enabled = True
        txtState.Enabled = True
        txtSource.Enabled = True
        txtRecoveryFee.Enabled = True

        txtNotes.Enabled = True
        txtNotes1.Enabled = True
        txtAltEmail.Enabled = True

        txtDesc1.Enabled = True
        txtDesc2.Enabled = True
        txtDesc3.Enabled = True
        txtDesc4.Enabled = True
        chkDone1.Enabled = True
        chkDone2.Enabled = True
        chkDone3.Enabled = True
        chkDone4.Enabled = True

        chkUpLow.Enabled = True
        LinkLabel5.Enabled = True
        lstCreditorMainList.Enabled = True
        chkMarked.Enabled = True

        ' For a new record GroupBox1 keeps its current state. m_shoIsNew is compared with False,
        ' so any nonzero value counts as new.
        If m_shoIsNew = False Then
            GroupBox1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Recases m_strSender in place in a fixed order: capitalise the first letter, then letters
    ''' after word separators, then force set spellings for PO Box, compass points, Roman numerals,
    ''' d/b/a, US, C/O and PC, then uppercase state codes after a comma, fix trailing suffixes, and
    ''' finally recapitalise a leading Mc. Empty input comes back empty.
    ''' </summary>
    Private Sub UpLow()

        Dim strAddressCorrection As String = ""
        Dim shoCapNext As Short
        Dim lngWhichLetter As Long
        Dim strThisLetter As String
        Dim strStateWord() As String
        Dim strState As String
        Dim shoFound As Short
        Dim strSecondPart As String = ""
        Dim shoWordLen As Short
        Dim shoNowRoman As Short
        Dim shoUsedIII As Short
        Dim strCorrectionNote As String

        ' Codes occupy indices 1 to 51 and index 0 is left unused, matching the 1-based loops
        ' below.
        ReDim strStateWord(51)
        strStateWord(1) = "AK"
        strStateWord(2) = "AL"
        strStateWord(3) = "AR"
        strStateWord(4) = "AZ"
        strStateWord(5) = "CA"
        strStateWord(6) = "CO"
        strStateWord(7) = "CT"
        strStateWord(8) = "DC"
        strStateWord(9) = "DE"
        strStateWord(10) = "FL"
        strStateWord(11) = "GA"
        strStateWord(12) = "HI"
        strStateWord(13) = "IA"
        strStateWord(14) = "ID"
        strStateWord(15) = "IL"
        strStateWord(16) = "IN"
        strStateWord(17) = "KS"
        strStateWord(18) = "KY"
        strStateWord(19) = "LA"
        strStateWord(20) = "MA"
        strStateWord(21) = "MD"
        strStateWord(22) = "ME"
        strStateWord(23) = "MI"
        strStateWord(24) = "MN"
        strStateWord(25) = "MO"
        strStateWord(26) = "MS"
        strStateWord(27) = "MT"
        strStateWord(28) = "NC"
        strStateWord(29) = "ND"
        strStateWord(30) = "NE"
        strStateWord(31) = "NH"
        strStateWord(32) = "NJ"
        strStateWord(33) = "NM"
        strStateWord(34) = "NV"
        strStateWord(35) = "NY"
        strStateWord(36) = "OH"
        strStateWord(37) = "OK"
        strStateWord(38) = "OR"
        strStateWord(39) = "PA"
        strStateWord(40) = "RI"
        strStateWord(41) = "SC"
        strStateWord(42) = "SD"
        strStateWord(43) = "TN"
        strStateWord(44) = "TX"
        strStateWord(45) = "UT"
        strStateWord(46) = "VA"
        strStateWord(47) = "VT"
        strStateWord(48) = "WA"
        strStateWord(49) = "WI"
        strStateWord(50) = "WV"
        strStateWord(51) = "WY"

        ' The Visual Basic Trim removes spaces but not tabs, so a leading tab can survive here;
        ' below, one tab is stripped, and only when the text is longer than one character.
        strCorrectionNote = Trim(LCase(m_strSender))
        'Take care of any leading tabs

        If Len(strCorrectionNote) > 1 Then
            strThisLetter = Microsoft.VisualBasic.Left(strCorrectionNote, 1)

            If strThisLetter = vbTab Then
                If Len(strCorrectionNote) = 1 Then
                    strCorrectionNote = ""
                Else
                    strCorrectionNote = Microsoft.VisualBasic.Right(strCorrectionNote, Len(strCorrectionNote) - 1)
                End If
            End If
        End If

        ' Uppercases the first character; a one-character string is uppercased whole and an empty
        ' one stays empty.
        If Len(strCorrectionNote) > 1 Then
            strCorrectionNote = UCase(Microsoft.VisualBasic.Left(strCorrectionNote, 1)) & Microsoft.VisualBasic.Right(strCorrectionNote, Len(strCorrectionNote) - 1)
        Else
            strCorrectionNote = UCase(strCorrectionNote)
        End If
        ' The walk runs only if a space, apostrophe, open parenthesis, double quote or hyphen has
        ' its first occurrence past position 1. It then uppercases the character after each space,
        ' parenthesis, hyphen or double quote, and after an apostrophe only when that is the
        ' second character. Example: o'neil-smith becomes O'Neil-Smith, and 12 main st becomes 12
        ' Main St.
        If InStr(strCorrectionNote, " ") > 1 Or InStr(strCorrectionNote, "'") > 1 Or InStr(strCorrectionNote, "(") > 1 Or InStr(strCorrectionNote, Chr(34)) > 1 Or InStr(strCorrectionNote, "-") > 1 Then
            For lngWhichLetter = 1 To Len(strCorrectionNote)
                strThisLetter = Mid(strCorrectionNote, lngWhichLetter, 1)
                If shoCapNext = 1 Then strThisLetter = UCase(strThisLetter)
                shoCapNext = 0
                If strThisLetter = " " Then shoCapNext = 1
                If strThisLetter = "'" Then
                    If lngWhichLetter = 2 Then
                        shoCapNext = 1
                    End If
                End If
                If strThisLetter = "(" Then shoCapNext = 1
                If strThisLetter = "-" Then shoCapNext = 1
                If strThisLetter = Chr(34) Then shoCapNext = 1
                strAddressCorrection = strAddressCorrection & strThisLetter
            Next lngWhichLetter
        Else
            strAddressCorrection = strCorrectionNote
        End If

        ' Seventeen token checks run on the uppercased text. In every case shoWordLen equals the
        ' length of strSecondPart, so a match swaps text for text of the same length and only
        ' forces letter case. Only the first occurrence of each token is fixed.
        For lngWhichLetter = 1 To 17

            ' shoNowRoman is reset on each pass, so shoFound, strSecondPart and shoWordLen left
            ' over from earlier passes are ignored unless this pass matched.
            shoNowRoman = 0
            strCorrectionNote = ""
            Select Case lngWhichLetter
                Case 1
                    shoFound = InStr(UCase(strAddressCorrection), "PO BOX")
                    If shoFound > 0 Then
                        strSecondPart = "PO"
                        shoWordLen = 2
                        shoNowRoman = 1
                    End If
                Case 2
                    shoFound = InStr(UCase(strAddressCorrection), "P.O. BOX")
                    If shoFound > 0 Then
                        strSecondPart = "P.O."
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 3
                    shoFound = InStr(UCase(strAddressCorrection), " NE ")
                    If shoFound > 0 Then
                        strSecondPart = " NE "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 4
                    shoFound = InStr(UCase(strAddressCorrection), " NE,")
                    If shoFound > 0 Then
                        strSecondPart = " NE,"
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 5
                    shoFound = InStr(UCase(strAddressCorrection), " NW ")
                    If shoFound > 0 Then
                        strSecondPart = " NW "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 6
                    shoFound = InStr(UCase(strAddressCorrection), " NW,")
                    If shoFound > 0 Then
                        strSecondPart = " NW,"
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 7
                    shoFound = InStr(UCase(strAddressCorrection), " SE ")
                    If shoFound > 0 Then
                        strSecondPart = " SE "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 8
                    shoFound = InStr(UCase(strAddressCorrection), " SE,")
                    If shoFound > 0 Then
                        strSecondPart = " SE,"
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 9
                    shoFound = InStr(UCase(strAddressCorrection), " SW ")
                    If shoFound > 0 Then
                        strSecondPart = " SW "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 10
                    shoFound = InStr(UCase(strAddressCorrection), " SW,")
                    If shoFound > 0 Then
                        strSecondPart = " SW,"
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 11
                    shoFound = InStr(UCase(strAddressCorrection), "D/B/A")
                    If shoFound > 0 Then
                        strSecondPart = "d/b/a"
                        shoWordLen = 5
                        shoNowRoman = 1
                    End If
                Case 12
                    shoFound = InStr(UCase(strAddressCorrection), " III")
                    If shoFound > 0 Then
                        strSecondPart = " III"
                        shoWordLen = 4
                        shoNowRoman = 1
                        shoUsedIII = 1
                    End If
                Case 13
                    ' Once III has matched, the II check is skipped, because II would also match
                    ' the start of III.
                    If shoUsedIII = 0 Then
                        shoFound = InStr(UCase(strAddressCorrection), " II")
                        If shoFound > 0 Then
                            strSecondPart = " II"
                            shoWordLen = 3
                            shoNowRoman = 1
                        End If
                    End If
                Case 14
                    shoFound = InStr(UCase(strAddressCorrection), " IV ")
                    If shoFound > 0 Then
                        strSecondPart = " IV "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 15
                    shoFound = InStr(UCase(strAddressCorrection), "US ")
                    ' US and C/O are fixed only when they begin the text.
                    If shoFound = 1 Then
                        strSecondPart = "US "
                        shoWordLen = 3
                        shoNowRoman = 1
                    End If
                Case 16
                    shoFound = InStr(UCase(strAddressCorrection), "C/O ")
                    If shoFound = 1 Then
                        strSecondPart = "C/O "
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
                Case 17
                    shoFound = InStr(UCase(strAddressCorrection), " PC,")
                    If shoFound > 0 Then
                        strSecondPart = " PC,"
                        shoWordLen = 4
                        shoNowRoman = 1
                    End If
            End Select

            ' Example: in Po Box 5 the match is at 1 with length 2. Nothing is kept before it, PO
            ' is added, and Right keeps 8 - 1 - 2 + 1 = 6 characters, giving PO Box 5.
            If shoNowRoman = 1 Then
                If shoFound > 1 Then strCorrectionNote = Microsoft.VisualBasic.Left(strAddressCorrection, shoFound - 1)
                strCorrectionNote = strCorrectionNote & strSecondPart
                If Len(strAddressCorrection) >= shoFound + shoWordLen Then
                    strCorrectionNote = strCorrectionNote & Microsoft.VisualBasic.Right(strAddressCorrection, Len(strAddressCorrection) - shoFound - shoWordLen + 1)
                End If
                strAddressCorrection = strCorrectionNote
            End If

        Next lngWhichLetter

        ' Uppercases a state code that sits between a comma-space and a space. Example:
        ' Springfield, Il 62701 matches at 12, and 21 - 12 - 5 + 1 = 5 trailing characters are
        ' kept, giving Springfield, IL 62701.
        For lngWhichLetter = 1 To 51

            shoNowRoman = 0
            strCorrectionNote = ""
            shoFound = InStr(UCase(strAddressCorrection), ", " & strStateWord(lngWhichLetter) & " ")
            If shoFound > 0 Then
                strSecondPart = ", " & strStateWord(lngWhichLetter) & " "
                shoWordLen = 5
                shoNowRoman = 1
            End If

            If shoNowRoman = 1 Then

                If shoFound > 1 Then strCorrectionNote = Microsoft.VisualBasic.Left(strAddressCorrection, shoFound - 1)
                strCorrectionNote = strCorrectionNote & strSecondPart
                If Len(strAddressCorrection) >= shoFound + shoWordLen Then
                    strCorrectionNote = strCorrectionNote & Microsoft.VisualBasic.Right(strAddressCorrection, Len(strAddressCorrection) - shoFound - shoWordLen + 1)
                End If
                strAddressCorrection = strCorrectionNote

            End If

        Next lngWhichLetter

        ' The earlier token checks need a trailing space or comma, so these catch the same kinds
        ' of token when they end the text. L.L.C. is the one suffix whose spelling changes: it
        ' becomes LLC, shortening the text.
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " NE" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " NE"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " NW" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " NW"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " SE" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " SE"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " SW" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " SW"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " IV" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " IV"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " PC" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " PC"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 5)) = " P.C." Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 5) & " P.C."
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 4)) = " LLC" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 4) & " LLC"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 7)) = " L.L.C." Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 7) & " LLC"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 3)) = " MD" Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 3) & " MD"
        End If
        If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 5)) = " M.D." Then
            strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 5) & " M.D."
        End If


        ' Same as the state pass above, but for a code that ends the text after a comma-space,
        ' e.g. Dallas, Tx becomes Dallas, TX.
        For lngWhichLetter = 1 To 51
            If UCase(Microsoft.VisualBasic.Right(strAddressCorrection, 4)) = ", " & strStateWord(lngWhichLetter) Then
                strAddressCorrection = Microsoft.VisualBasic.Left(strAddressCorrection, Len(strAddressCorrection) - 4) & ", " & strStateWord(lngWhichLetter)
            End If
        Next lngWhichLetter


        ' Only a Mc at the very start of the whole text is handled: mcdonald, already Mcdonald
        ' after the first-letter step, becomes McDonald. strState is reused here only to hold the
        ' third character.
        If UCase(Microsoft.VisualBasic.Left(strAddressCorrection, 2)) = "MC" And Len(strAddressCorrection) > 2 Then
            strState = Microsoft.VisualBasic.Mid(strAddressCorrection, 3, 1)
            strAddressCorrection = "Mc" & UCase(strState) & Microsoft.VisualBasic.Right(strAddressCorrection, Len(strAddressCorrection) - 3)
        End If


        ' The result goes back through m_strSender for the caller to copy into its control.
        m_strSender = strAddressCorrection

    End Sub
End Class
