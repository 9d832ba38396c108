' Saves the letter form's user-defined mail-merge slots (25 J rows and 25 C rows) into the
' DefinedLabels row for the current online ID, then queues a sync marker for each online user.
' SaveUserDefined first blanks any half-filled row, copies the 50 names into one array and doubles
' their single quotes. It then builds one UPDATE that also writes the 17 J amount boxes and a UTC
' stamp. Next it reads that row's RecordID, deletes untagged DranoRenRI rows for it and inserts
' one DranoRenRI row per entry of p_strOnlineUsers. Each statement is left in m_strSQL, with
' m_strErrorLine set nearby, before an argument-less WriteData or ReadData call, so both fields
' must be set before every call.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs five statements in a fixed order: the UPDATE, a SELECT of RecordID, a DELETE of pending
    ''' markers, then the INSERT loop. The RecordID is read only after the UPDATE has been issued,
    ''' and the DELETE runs before the inserts, so the new markers are not mixed with older untagged
    ''' ones.
    ''' </summary>
    Private Sub SaveUserDefined()
        Dim strOneMerge As String
        Dim strOneChar As String
        Dim lngLocation As Long
        Dim strNewMerge As String
        Dim lngCntr As Long
        ' Declared with upper bound 50, so it has slots 0 to 50 and slot 0 stays unused. Slots 1
        ' to 25 hold the J names and slots 26 to 50 hold the C names, which keeps the index equal
        ' to the loop counter and to the UPDATE's column order below.
        Dim strMerge(50) As String
        Dim strSQL As String
        Dim strTable As String
        Dim strUserID As String
        ' Short because it counts up to p_shoOnlineUsers(p_shoDataBase) and indexes the second
        ' dimension of p_strOnlineUsers.
        Dim shoUser As Short
        Dim lngLen As Long

        ' A C row is kept only when both its name and its path hold more than whitespace. If
        ' either box is blank after Trim, both are emptied on the form, so the user sees the row
        ' vanish and an empty name is saved. For example, name "Invoice" with path "   " becomes
        ' "" and "". The path boxes only drive this check, because the UPDATE below writes no path
        ' column. Kept values are saved untrimmed.
        If Trim(txtCMailMergePath01.Text) = "" Or Trim(txtCMailMerge01.Text) = "" Then
            txtCMailMerge01.Text = ""
            txtCMailMergePath01.Text = ""
        End If
        If Trim(txtCMailMergePath02.Text) = "" Or Trim(txtCMailMerge02.Text) = "" Then
            txtCMailMerge02.Text = ""
            txtCMailMergePath02.Text = ""
        End If
        If Trim(txtCMailMergePath03.Text) = "" Or Trim(txtCMailMerge03.Text) = "" Then
            txtCMailMerge03.Text = ""
            txtCMailMergePath03.Text = ""
        End If
        If Trim(txtCMailMergePath04.Text) = "" Or Trim(txtCMailMerge04.Text) = "" Then
            txtCMailMerge04.Text = ""
            txtCMailMergePath04.Text = ""
        End If
        If Trim(txtCMailMergePath05.Text) = "" Or Trim(txtCMailMerge05.Text) = "" Then
            txtCMailMerge05.Text = ""
            txtCMailMergePath05.Text = ""
        End If
        If Trim(txtCMailMergePath06.Text) = "" Or Trim(txtCMailMerge06.Text) = "" Then
            txtCMailMerge06.Text = ""
            txtCMailMergePath06.Text = ""
        End If
        If Trim(txtCMailMergePath07.Text) = "" Or Trim(txtCMailMerge07.Text) = "" Then
            txtCMailMerge07.Text = ""
            txtCMailMergePath07.Text = ""
        End If
        If Trim(txtCMailMergePath08.Text) = "" Or Trim(txtCMailMerge08.Text) = "" Then
            txtCMailMerge08.Text = ""
            txtCMailMergePath08.Text = ""
        End If
        If Trim(txtCMailMergePath09.Text) = "" Or Trim(txtCMailMerge09.Text) = "" Then
            txtCMailMerge09.Text = ""
            txtCMailMergePath09.Text = ""
        End If
        If Trim(txtCMailMergePath10.Text) = "" Or Trim(txtCMailMerge10.Text) = "" Then
            txtCMailMerge10.Text = ""
            txtCMailMergePath10.Text = ""
        End If
        If Trim(txtCMailMergePath11.Text) = "" Or Trim(txtCMailMerge11.Text) = "" Then
            txtCMailMerge11.Text = ""
            txtCMailMergePath11.Text = ""
        End If
        If Trim(txtCMailMergePath12.Text) = "" Or Trim(txtCMailMerge12.Text) = "" Then
            txtCMailMerge12.Text = ""
            txtCMailMergePath12.Text = ""
        End If
        If Trim(txtCMailMergePath13.Text) = "" Or Trim(txtCMailMerge13.Text) = "" Then
            txtCMailMerge13.Text = ""
            txtCMailMergePath13.Text = ""
        End If
        If Trim(txtCMailMergePath14.Text) = "" Or Trim(txtCMailMerge14.Text) = "" Then
            txtCMailMerge14.Text = ""
            txtCMailMergePath14.Text = ""
        End If
        If Trim(txtCMailMergePath15.Text) = "" Or Trim(txtCMailMerge15.Text) = "" Then
            txtCMailMerge15.Text = ""
            txtCMailMergePath15.Text = ""
        End If
        If Trim(txtCMailMergePath16.Text) = "" Or Trim(txtCMailMerge16.Text) = "" Then
            txtCMailMerge16.Text = ""
            txtCMailMergePath16.Text = ""
        End If
        If Trim(txtCMailMergePath17.Text) = "" Or Trim(txtCMailMerge17.Text) = "" Then
            txtCMailMerge17.Text = ""
            txtCMailMergePath17.Text = ""
        End If
        If Trim(txtCMailMergePath18.Text) = "" Or Trim(txtCMailMerge18.Text) = "" Then
            txtCMailMerge18.Text = ""
            txtCMailMergePath18.Text = ""
        End If
        If Trim(txtCMailMergePath19.Text) = "" Or Trim(txtCMailMerge19.Text) = "" Then
            txtCMailMerge19.Text = ""
            txtCMailMergePath19.Text = ""
        End If
        If Trim(txtCMailMergePath20.Text) = "" Or Trim(txtCMailMerge20.Text) = "" Then
            txtCMailMerge20.Text = ""
            txtCMailMergePath20.Text = ""
        End If
        If Trim(txtCMailMergePath21.Text) = "" Or Trim(txtCMailMerge21.Text) = "" Then
            txtCMailMerge21.Text = ""
            txtCMailMergePath21.Text = ""
        End If
        If Trim(txtCMailMergePath22.Text) = "" Or Trim(txtCMailMerge22.Text) = "" Then
            txtCMailMerge22.Text = ""
            txtCMailMergePath22.Text = ""
        End If
        If Trim(txtCMailMergePath23.Text) = "" Or Trim(txtCMailMerge23.Text) = "" Then
            txtCMailMerge23.Text = ""
            txtCMailMergePath23.Text = ""
        End If
        If Trim(txtCMailMergePath24.Text) = "" Or Trim(txtCMailMerge24.Text) = "" Then
            txtCMailMerge24.Text = ""
            txtCMailMergePath24.Text = ""
        End If
        If Trim(txtCMailMergePath25.Text) = "" Or Trim(txtCMailMerge25.Text) = "" Then
            txtCMailMerge25.Text = ""
            txtCMailMergePath25.Text = ""
        End If
        ' J rows use the same both-or-nothing rule, but rows 01 to 17 also empty their amount box,
        ' so a dropped row leaves no orphan amount in the 17 JMailMergeAmount columns written
        ' below.
        If Trim(txtJMailMergePath01.Text) = "" Or Trim(txtJMailMerge01.Text) = "" Then
            txtJMailMerge01.Text = ""
            txtJMailMergePath01.Text = ""
            txtJMailMergeAmount01.Text = ""
        End If
        If Trim(txtJMailMergePath02.Text) = "" Or Trim(txtJMailMerge02.Text) = "" Then
            txtJMailMerge02.Text = ""
            txtJMailMergePath02.Text = ""
            txtJMailMergeAmount02.Text = ""
        End If
        If Trim(txtJMailMergePath03.Text) = "" Or Trim(txtJMailMerge03.Text) = "" Then
            txtJMailMerge03.Text = ""
            txtJMailMergePath03.Text = ""
            txtJMailMergeAmount03.Text = ""
        End If
        If Trim(txtJMailMergePath04.Text) = "" Or Trim(txtJMailMerge04.Text) = "" Then
            txtJMailMerge04.Text = ""
            txtJMailMergePath04.Text = ""
            txtJMailMergeAmount04.Text = ""
        End If
        If Trim(txtJMailMergePath05.Text) = "" Or Trim(txtJMailMerge05.Text) = "" Then
            txtJMailMerge05.Text = ""
            txtJMailMergePath05.Text = ""
            txtJMailMergeAmount05.Text = ""
        End If
        If Trim(txtJMailMergePath06.Text) = "" Or Trim(txtJMailMerge06.Text) = "" Then
            txtJMailMerge06.Text = ""
            txtJMailMergePath06.Text = ""
            txtJMailMergeAmount06.Text = ""
        End If
        If Trim(txtJMailMergePath07.Text) = "" Or Trim(txtJMailMerge07.Text) = "" Then
            txtJMailMerge07.Text = ""
            txtJMailMergePath07.Text = ""
            txtJMailMergeAmount07.Text = ""
        End If
        If Trim(txtJMailMergePath08.Text) = "" Or Trim(txtJMailMerge08.Text) = "" Then
            txtJMailMerge08.Text = ""
            txtJMailMergePath08.Text = ""
            txtJMailMergeAmount08.Text = ""
        End If
        If Trim(txtJMailMergePath09.Text) = "" Or Trim(txtJMailMerge09.Text) = "" Then
            txtJMailMerge09.Text = ""
            txtJMailMergePath09.Text = ""
            txtJMailMergeAmount09.Text = ""
        End If
        If Trim(txtJMailMergePath10.Text) = "" Or Trim(txtJMailMerge10.Text) = "" Then
            txtJMailMerge10.Text = ""
            txtJMailMergePath10.Text = ""
            txtJMailMergeAmount10.Text = ""
        End If
        If Trim(txtJMailMergePath11.Text) = "" Or Trim(txtJMailMerge11.Text) = "" Then
            txtJMailMerge11.Text = ""
            txtJMailMergePath11.Text = ""
            txtJMailMergeAmount11.Text = ""
        End If
        If Trim(txtJMailMergePath12.Text) = "" Or Trim(txtJMailMerge12.Text) = "" Then
            txtJMailMerge12.Text = ""
            txtJMailMergePath12.Text = ""
            txtJMailMergeAmount12.Text = ""
        End If
        If Trim(txtJMailMergePath13.Text) = "" Or Trim(txtJMailMerge13.Text) = "" Then
            txtJMailMerge13.Text = ""
            txtJMailMergePath13.Text = ""
            txtJMailMergeAmount13.Text = ""
        End If
        If Trim(txtJMailMergePath14.Text) = "" Or Trim(txtJMailMerge14.Text) = "" Then
            txtJMailMerge14.Text = ""
            txtJMailMergePath14.Text = ""
            txtJMailMergeAmount14.Text = ""
        End If
        If Trim(txtJMailMergePath15.Text) = "" Or Trim(txtJMailMerge15.Text) = "" Then
            txtJMailMerge15.Text = ""
            txtJMailMergePath15.Text = ""
            txtJMailMergeAmount15.Text = ""
        End If
        If Trim(txtJMailMergePath16.Text) = "" Or Trim(txtJMailMerge16.Text) = "" Then
            txtJMailMerge16.Text = ""
            txtJMailMergePath16.Text = ""
            txtJMailMergeAmount16.Text = ""
        End If
        If Trim(txtJMailMergePath17.Text) = "" Or Trim(txtJMailMerge17.Text) = "" Then
            txtJMailMerge17.Text = ""
            txtJMailMergePath17.Text = ""
            txtJMailMergeAmount17.Text = ""
        End If
        ' From row 18 on there is no amount box to clear, which matches the UPDATE writing amounts
        ' only for 01 to 17.
        If Trim(txtJMailMergePath18.Text) = "" Or Trim(txtJMailMerge18.Text) = "" Then
            txtJMailMerge18.Text = ""
            txtJMailMergePath18.Text = ""
        End If
        If Trim(txtJMailMergePath19.Text) = "" Or Trim(txtJMailMerge19.Text) = "" Then
            txtJMailMerge19.Text = ""
            txtJMailMergePath19.Text = ""
        End If
        If Trim(txtJMailMergePath20.Text) = "" Or Trim(txtJMailMerge20.Text) = "" Then
            txtJMailMerge20.Text = ""
            txtJMailMergePath20.Text = ""
        End If
        If Trim(txtJMailMergePath21.Text) = "" Or Trim(txtJMailMerge21.Text) = "" Then
            txtJMailMerge21.Text = ""
            txtJMailMergePath21.Text = ""
        End If
        If Trim(txtJMailMergePath22.Text) = "" Or Trim(txtJMailMerge22.Text) = "" Then
            txtJMailMerge22.Text = ""
            txtJMailMergePath22.Text = ""
        End If
        If Trim(txtJMailMergePath23.Text) = "" Or Trim(txtJMailMerge23.Text) = "" Then
            txtJMailMerge23.Text = ""
            txtJMailMergePath23.Text = ""
        End If
        If Trim(txtJMailMergePath24.Text) = "" Or Trim(txtJMailMerge24.Text) = "" Then
            txtJMailMerge24.Text = ""
            txtJMailMergePath24.Text = ""
        End If
        If Trim(txtJMailMergePath25.Text) = "" Or Trim(txtJMailMerge25.Text) = "" Then
            txtJMailMerge25.Text = ""
            txtJMailMergePath25.Text = ""
        End If

        ' The names are copied after the blanking pass so that cleared rows go into the array as
        ' empty strings. J names fill slots 1 to 25 in order.
        strMerge(1) = txtJMailMerge01.Text
        strMerge(2) = txtJMailMerge02.Text
        strMerge(3) = txtJMailMerge03.Text
        strMerge(4) = txtJMailMerge04.Text
        strMerge(5) = txtJMailMerge05.Text
        strMerge(6) = txtJMailMerge06.Text
        strMerge(7) = txtJMailMerge07.Text
        strMerge(8) = txtJMailMerge08.Text
        strMerge(9) = txtJMailMerge09.Text
        strMerge(10) = txtJMailMerge10.Text
        strMerge(11) = txtJMailMerge11.Text
        strMerge(12) = txtJMailMerge12.Text
        strMerge(13) = txtJMailMerge13.Text
        strMerge(14) = txtJMailMerge14.Text
        strMerge(15) = txtJMailMerge15.Text
        strMerge(16) = txtJMailMerge16.Text
        strMerge(17) = txtJMailMerge17.Text
        strMerge(18) = txtJMailMerge18.Text
        strMerge(19) = txtJMailMerge19.Text
        strMerge(20) = txtJMailMerge20.Text
        strMerge(21) = txtJMailMerge21.Text
        strMerge(22) = txtJMailMerge22.Text
        strMerge(23) = txtJMailMerge23.Text
        strMerge(24) = txtJMailMerge24.Text
        strMerge(25) = txtJMailMerge25.Text
        ' C names follow in slots 26 to 50, offset by 25. For example, txtCMailMerge03 lands in
        ' strMerge(28) and is written to CMailMerge03.
        strMerge(26) = txtCMailMerge01.Text
        strMerge(27) = txtCMailMerge02.Text
        strMerge(28) = txtCMailMerge03.Text
        strMerge(29) = txtCMailMerge04.Text
        strMerge(30) = txtCMailMerge05.Text
        strMerge(31) = txtCMailMerge06.Text
        strMerge(32) = txtCMailMerge07.Text
        strMerge(33) = txtCMailMerge08.Text
        strMerge(34) = txtCMailMerge09.Text
        strMerge(35) = txtCMailMerge10.Text
        strMerge(36) = txtCMailMerge11.Text
        strMerge(37) = txtCMailMerge12.Text
        strMerge(38) = txtCMailMerge13.Text
        strMerge(39) = txtCMailMerge14.Text
        strMerge(40) = txtCMailMerge15.Text
        strMerge(41) = txtCMailMerge16.Text
        strMerge(42) = txtCMailMerge17.Text
        strMerge(43) = txtCMailMerge18.Text
        strMerge(44) = txtCMailMerge19.Text
        strMerge(45) = txtCMailMerge20.Text
        strMerge(46) = txtCMailMerge21.Text
        strMerge(47) = txtCMailMerge22.Text
        strMerge(48) = txtCMailMerge23.Text
        strMerge(49) = txtCMailMerge24.Text
        strMerge(50) = txtCMailMerge25.Text

        ' Makes every name fit inside a single-quoted SQL literal by doubling each apostrophe.
        ' Only the array copy changes; the text boxes keep the single quote.
        For lngCntr = 1 To 50
            strOneMerge = strMerge(lngCntr)
            ' Strings with no apostrophe skip the rebuild and are used as they are, including
            ' empty ones.
            If InStr(strOneMerge, "'") > 0 Then
                strNewMerge = ""
                lngLen = Len(strOneMerge)
                ' Walks the string one character at a time with 1-based Mid positions from 1 to
                ' Len.
                For lngLocation = 1 To lngLen
                    strOneChar = Mid(strOneMerge, lngLocation, 1)
                    ' Writes an extra quote before the original one, so O'Brien becomes O''Brien.
                    ' The SQL parser reads the doubled quote back as one quote inside the literal.
                    If strOneChar = "'" Then strNewMerge = strNewMerge & "'"
                    strNewMerge = strNewMerge & strOneChar
                Next lngLocation
                ' Replaces the slot only after the whole string is rebuilt. The loop therefore
                ' never reads a partly doubled value.
                strMerge(lngCntr) = strNewMerge
            End If
        Next lngCntr

        ' Builds a single UPDATE that sets all 50 name columns, 17 amount columns and the stamp.
        ' Column order must follow the array layout: JMailMerge01 to 25 from slots 1 to 25, then
        ' CMailMerge01 to 25 from slots 26 to 50.
        strSQL = "UPDATE DefinedLabels SET"
        strSQL = strSQL & " JMailMerge01 = '" & strMerge(1) & "'"
        strSQL = strSQL & ", JMailMerge02 = '" & strMerge(2) & "'"
        strSQL = strSQL & ", JMailMerge03 = '" & strMerge(3) & "'"
        strSQL = strSQL & ", JMailMerge04 = '" & strMerge(4) & "'"
        strSQL = strSQL & ", JMailMerge05 = '" & strMerge(5) & "'"
        strSQL = strSQL & ", JMailMerge06 = '" & strMerge(6) & "'"
        strSQL = strSQL & ", JMailMerge07 = '" & strMerge(7) & "'"
        strSQL = strSQL & ", JMailMerge08 = '" & strMerge(8) & "'"
        strSQL = strSQL & ", JMailMerge09 = '" & strMerge(9) & "'"
        strSQL = strSQL & ", JMailMerge10 = '" & strMerge(10) & "'"
        strSQL = strSQL & ", JMailMerge11 = '" & strMerge(11) & "'"
        strSQL = strSQL & ", JMailMerge12 = '" & strMerge(12) & "'"
        strSQL = strSQL & ", JMailMerge13 = '" & strMerge(13) & "'"
        strSQL = strSQL & ", JMailMerge14 = '" & strMerge(14) & "'"
        strSQL = strSQL & ", JMailMerge15 = '" & strMerge(15) & "'"
        strSQL = strSQL & ", JMailMerge16 = '" & strMerge(16) & "'"
        strSQL = strSQL & ", JMailMerge17 = '" & strMerge(17) & "'"
        strSQL = strSQL & ", JMailMerge18 = '" & strMerge(18) & "'"
        strSQL = strSQL & ", JMailMerge19 = '" & strMerge(19) & "'"
        strSQL = strSQL & ", JMailMerge20 = '" & strMerge(20) & "'"
        strSQL = strSQL & ", JMailMerge21 = '" & strMerge(21) & "'"
        strSQL = strSQL & ", JMailMerge22 = '" & strMerge(22) & "'"
        strSQL = strSQL & ", JMailMerge23 = '" & strMerge(23) & "'"
        strSQL = strSQL & ", JMailMerge24 = '" & strMerge(24) & "'"
        strSQL = strSQL & ", JMailMerge25 = '" & strMerge(25) & "'"
        strSQL = strSQL & ", CMailMerge01 = '" & strMerge(26) & "'"
        strSQL = strSQL & ", CMailMerge02 = '" & strMerge(27) & "'"
        strSQL = strSQL & ", CMailMerge03 = '" & strMerge(28) & "'"
        strSQL = strSQL & ", CMailMerge04 = '" & strMerge(29) & "'"
        strSQL = strSQL & ", CMailMerge05 = '" & strMerge(30) & "'"
        strSQL = strSQL & ", CMailMerge06 = '" & strMerge(31) & "'"
        strSQL = strSQL & ", CMailMerge07 = '" & strMerge(32) & "'"
        strSQL = strSQL & ", CMailMerge08 = '" & strMerge(33) & "'"
        strSQL = strSQL & ", CMailMerge09 = '" & strMerge(34) & "'"
        strSQL = strSQL & ", CMailMerge10 = '" & strMerge(35) & "'"
        strSQL = strSQL & ", CMailMerge11 = '" & strMerge(36) & "'"
        strSQL = strSQL & ", CMailMerge12 = '" & strMerge(37) & "'"
        strSQL = strSQL & ", CMailMerge13 = '" & strMerge(38) & "'"
        strSQL = strSQL & ", CMailMerge14 = '" & strMerge(39) & "'"
        strSQL = strSQL & ", CMailMerge15 = '" & strMerge(40) & "'"
        strSQL = strSQL & ", CMailMerge16 = '" & strMerge(41) & "'"
        strSQL = strSQL & ", CMailMerge17 = '" & strMerge(42) & "'"
        strSQL = strSQL & ", CMailMerge18 = '" & strMerge(43) & "'"
        strSQL = strSQL & ", CMailMerge19 = '" & strMerge(44) & "'"
        strSQL = strSQL & ", CMailMerge20 = '" & strMerge(45) & "'"
        strSQL = strSQL & ", CMailMerge21 = '" & strMerge(46) & "'"
        strSQL = strSQL & ", CMailMerge22 = '" & strMerge(47) & "'"
        strSQL = strSQL & ", CMailMerge23 = '" & strMerge(48) & "'"
        strSQL = strSQL & ", CMailMerge24 = '" & strMerge(49) & "'"
        strSQL = strSQL & ", CMailMerge25 = '" & strMerge(50) & "'"
        ' Amounts are not in the array, so their quotes are doubled inline with String.Replace,
        ' which gives the same result as the loop above. They are written as quoted text whatever
        ' they contain, and an empty box is saved as an empty string.
        strSQL = strSQL & ", JMailMergeAmount01 = '" & txtJMailMergeAmount01.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount02 = '" & txtJMailMergeAmount02.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount03 = '" & txtJMailMergeAmount03.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount04 = '" & txtJMailMergeAmount04.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount05 = '" & txtJMailMergeAmount05.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount06 = '" & txtJMailMergeAmount06.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount07 = '" & txtJMailMergeAmount07.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount08 = '" & txtJMailMergeAmount08.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount09 = '" & txtJMailMergeAmount09.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount10 = '" & txtJMailMergeAmount10.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount11 = '" & txtJMailMergeAmount11.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount12 = '" & txtJMailMergeAmount12.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount13 = '" & txtJMailMergeAmount13.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount14 = '" & txtJMailMergeAmount14.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount15 = '" & txtJMailMergeAmount15.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount16 = '" & txtJMailMergeAmount16.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", JMailMergeAmount17 = '" & txtJMailMergeAmount17.Text.Replace("'", "''") & "'"
        ' The current time is converted to UTC and then turned into text by VB's Date-to-String
        ' conversion, so the stored format follows the machine's current culture settings.
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        ' Every DefinedLabels row whose OnlineID equals the current database's online ID gets
        ' these values. p_shoDataBase selects which entry of p_strOnlineID applies.
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' Captures the source line number of this statement through a StackFrame built with file
        ' info. The number is only available when debug symbols are present and is 0 otherwise. It
        ' is stored in m_strErrorLine, a field that is set again before each later statement.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' Runs with no arguments, so the UPDATE must already be in m_strSQL. The same pattern
        ' repeats for each statement that follows.
        WriteData()

        ' Make a sync entry 
        strTable = "DefinedLabels"
        ' Looks up the RecordID of the row just updated, using the same OnlineID filter as the
        ' UPDATE. The sync rows below are keyed by this ID.
        strSQL = "SELECT RecordID FROM " & strTable
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' ReadData takes no arguments either. m_strWhichRead is set to "RI" before the call, and
        ' the result is then read from m_recSelectRI.
        m_strWhichRead = "RI"
        ReadData()
        ' Starts empty so that an OnlineID with no DefinedLabels row still gives a defined value.
        ' In that case the DELETE and INSERTs below use '' as the RecordID.
        strUserID = ""
        ' Only the first row is used if several share the OnlineID. The ID is turned into trimmed
        ' text because it is spliced into quoted literals below.
        If m_recSelectRI.Rows.Count > 0 Then strUserID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)

        ' Delete any outstanding pending sync 
        strSQL = "DELETE FROM DranoRenRI"
        ' Limits the delete to this record, this online ID and the DefinedLabels table, so pending
        ' markers for other tables or databases stay untouched.
        strSQL = strSQL & " WHERE RecordID = '" & strUserID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        ' Only rows whose Tagged value is empty or NULL are removed. Tagged rows survive, while
        ' untagged ones are replaced by the fresh set below, leaving one untagged row per user for
        ' this record.
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' The delete runs before the inserts. Running them in the other order would remove the
        ' markers just written.
        WriteData()

        ' Then write the sync marker 
        For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Runs once per online user, from 1 up to p_shoOnlineUsers(p_shoDataBase). With a
            ' count of 0 the loop body never runs, so no marker is written. Each row carries the
            ' same RecordID, OnlineID and table name and differs only in WhoFor. For example,
            ' three users give three rows.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strUserID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' WhoFor takes the user entry for this database at position shoUser. The value is not
            ' quote-doubled here, unlike the names and amounts above.
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            ' The line number is refreshed on every pass, so m_strErrorLine points at the insert
            ' statement rather than the earlier delete.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' Each user's row is written as its own statement, so a failure partway through can
            ' leave markers for only some users.
            WriteData()
        Next shoUser

    End Sub

End Class
