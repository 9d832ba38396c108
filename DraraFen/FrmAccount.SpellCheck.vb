' Three helpers of the account form that pass their data through the string fields below instead
' of parameters and return values. UpLow rewrites m_strSender in place into proper case, with
' fixed casing for directions, suffixes, box prefixes and two-letter state codes. GetZip resets
' the city and state fields, then fills them from the ZIP code database for the first five
' characters of m_strNeedZip. SpellChecker runs Word's spelling dialog on m_strCheckText through
' COM interop and writes the corrected text back into the same field. Each click handler loads one
' notes box into m_strCheckText, calls SpellChecker synchronously and copies the field back into
' the box.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' UpLow both reads and overwrites this field, so a caller sets it, calls UpLow and reads it
    ''' back.
    ''' </summary>
    Private m_strSender As String
    ''' <summary>
    ''' GetZip clears this field and m_strZipState at the start of every call. Both stay empty when
    ''' there is no open connection or no matching row.
    ''' </summary>
    Private m_strZipCity As String
    Private m_strZipState As String
    ''' <summary>
    ''' GetZip cuts this field to five characters in place, so the caller also sees the shortened
    ''' value afterwards.
    ''' </summary>
    Private m_strNeedZip As String
    ''' <summary>
    ''' Hand-off between the click handlers and SpellChecker. It keeps the trimmed input when Word
    ''' fails, so the handler then writes the trimmed original back.
    ''' </summary>
    Private m_strCheckText As String

    ''' <summary>
    ''' Lowercases m_strSender and then raises letters back in fixed passes: the first letter,
    ''' letters after separators, a table of known tokens, state codes after a comma, trailing
    ''' suffixes, and a leading "Mc". Each later pass works on the result of the one before.
    ''' </summary>
    Private Sub UpLow()
        Dim strPreName As String = ""
        Dim strNewName As String = ""
        Dim strLocal As String = ""
        Dim X, Y As Int16
        Dim A As Long
        Dim B As Int16
        Dim SearchTerm As String = ""
        Dim Replace As Int16
        Dim SaveTerm As Short

        ' Index 0 is left unused because every loop over this table runs from 1 to 51.
        Dim S(51) As String

        S(1) = "AK" : S(2) = "AL" : S(3) = "AR" : S(4) = "AZ" : S(5) = "CA" : S(6) = "CO" : S(7) = "CT"
        S(8) = "DC" : S(9) = "DE" : S(10) = "FL" : S(11) = "GA" : S(12) = "HI" : S(13) = "IA" : S(14) = "ID"
        S(15) = "IL" : S(16) = "IN" : S(17) = "KS" : S(18) = "KY" : S(19) = "LA" : S(20) = "MA" : S(21) = "MD"
        S(22) = "ME" : S(23) = "MI" : S(24) = "MN" : S(25) = "MO" : S(26) = "MS" : S(27) = "MT" : S(28) = "NC"
        S(29) = "ND" : S(30) = "NE" : S(31) = "NH" : S(32) = "NJ" : S(33) = "NM" : S(34) = "NV" : S(35) = "NY"
        S(36) = "OH" : S(37) = "OK" : S(38) = "OR" : S(39) = "PA" : S(40) = "RI" : S(41) = "SC" : S(42) = "SD"
        S(43) = "TN" : S(44) = "TX" : S(45) = "UT" : S(46) = "VA" : S(47) = "VT" : S(48) = "WA" : S(49) = "WI"
        S(50) = "WV" : S(51) = "WY"

        ' The whole string is lowercased first, so every later step only has to raise letters to
        ' upper case.
        strPreName = Trim$(LCase$(m_strSender))

        ' Each of these two identical blocks removes one leading tab, so at most two tabs are
        ' dropped. Strings of one character are left as they are.
        If Len(strPreName) > 1 Then
            strLocal = Strings.Left(strPreName, 1)
            If strLocal = vbTab Then
                If Len(strPreName) = 1 Then
                    strPreName = ""
                Else
                    strPreName = Strings.Right(strPreName, Len(strPreName) - 1)
                End If
            End If
        End If

        If Len(strPreName) > 1 Then
            strLocal = Strings.Left(strPreName, 1)
            If strLocal = vbTab Then
                If Len(strPreName) = 1 Then
                    strPreName = ""
                Else
                    strPreName = Strings.Right(strPreName, Len(strPreName) - 1)
                End If
            End If
        End If

        If Len(strPreName) > 1 Then
            strPreName = UCase$(Strings.Left(strPreName, 1)) & Strings.Right(strPreName, Len(strPreName) - 1)
        Else
            strPreName = UCase$(strPreName)
        End If

        ' Traced example: "o'brien-smith" becomes "O'brien-smith" above, and then the loop raises
        ' the "b" and the "s" to give "O'Brien-Smith". The scan runs only when a separator sits
        ' past position 1.
        If InStr(strPreName, " ") > 1 Or InStr(strPreName, "'") > 1 Or InStr(strPreName, "(") > 1 Or InStr(strPreName, Chr(34)) > 1 Or InStr(strPreName, "-") > 1 Then
            For A = 1 To Len(strPreName)
                strLocal = Mid$(strPreName, A, 1)
                ' B is the flag set by the previous character, and it starts at the Int16 default
                ' of 0.
                If B = 1 Then strLocal = UCase$(strLocal)
                B = 0
                If strLocal = " " Then B = 1
                If strLocal = "'" Then
                    ' An apostrophe raises the next letter only at position 2, as in the O'
                    ' prefix. Further into a name, "mary o'neil" keeps a lowercase "n".
                    If A = 2 Then B = 1
                End If
                If strLocal = "(" Then B = 1
                If strLocal = "-" Then B = 1
                If strLocal = Chr(34) Then B = 1
                strNewName = strNewName + strLocal
            Next A
        Else
            strNewName = strPreName
        End If
        ' Ordered table of tokens. Each match overwrites only the first occurrence, and Y is the
        ' count of original characters replaced. For "PO BOX" only the two "PO" letters are
        ' replaced because "Box" already has its final case, and "d/b/a" is deliberately written
        ' back in lowercase.
        For A = 1 To 17
            Replace = 0
            strPreName = ""
            If A = 1 Then
                X = InStr(UCase(strNewName), "PO BOX")
                If X > 0 Then
                    SearchTerm = "PO"
                    Y = 2
                    Replace = 1
                End If
            End If
            If A = 2 Then
                X = InStr(UCase(strNewName), "P.O. BOX")
                If X > 0 Then
                    SearchTerm = "P.O."
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 3 Then
                X = InStr(UCase(strNewName), " NE ")
                If X > 0 Then
                    SearchTerm = " NE "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 4 Then
                X = InStr(UCase(strNewName), " NE,")
                If X > 0 Then
                    SearchTerm = " NE,"
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 5 Then
                X = InStr(UCase(strNewName), " NW ")
                If X > 0 Then
                    SearchTerm = " NW "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 6 Then
                X = InStr(UCase(strNewName), " NW,")
                If X > 0 Then
                    SearchTerm = " NW,"
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 7 Then
                X = InStr(UCase(strNewName), " SE ")
                If X > 0 Then
                    SearchTerm = " SE "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 8 Then
                X = InStr(UCase(strNewName), " SE,")
                If X > 0 Then
                    SearchTerm = " SE,"
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 9 Then
                X = InStr(UCase(strNewName), " SW ")
                If X > 0 Then
                    SearchTerm = " SW "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 10 Then
                X = InStr(UCase(strNewName), " SW,")
                If X > 0 Then
                    SearchTerm = " SW,"
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 11 Then
                X = InStr(UCase(strNewName), "D/B/A")
                If X > 0 Then
                    SearchTerm = "d/b/a"
                    Y = 5
                    Replace = 1
                End If
            End If
            If A = 12 Then
                X = InStr(UCase(strNewName), " III")
                If X > 0 Then
                    SearchTerm = " III"
                    Y = 4
                    Replace = 1
                    ' When " III" is found, step 13 is skipped, because " II" would also match at
                    ' the start of " III".
                    SaveTerm = 1
                End If
            End If
            If A = 13 Then
                If SaveTerm = 0 Then
                    X = InStr(UCase(strNewName), " II")
                    If X > 0 Then
                        SearchTerm = " II"
                        Y = 3
                        Replace = 1
                    End If
                End If
            End If
            If A = 14 Then
                X = InStr(UCase(strNewName), " IV ")
                If X > 0 Then
                    SearchTerm = " IV "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 15 Then
                X = InStr(UCase(strNewName), "US ")
                ' "US " and "C/O " are applied only when the name starts with them (X = 1).
                If X = 1 Then
                    SearchTerm = "US "
                    Y = 3
                    Replace = 1
                End If
            End If
            If A = 16 Then
                X = InStr(UCase(strNewName), "C/O ")
                If X = 1 Then
                    SearchTerm = "C/O "
                    Y = 4
                    Replace = 1
                End If
            End If
            If A = 17 Then
                X = InStr(UCase(strNewName), " PC,")
                If X > 0 Then
                    SearchTerm = " PC,"
                    Y = 4
                    Replace = 1
                End If
            End If
            If Replace = 1 Then
                ' "John Smith Iii" matches " III" at X = 11 with Y = 4; the left 10 characters
                ' plus " III" give "John Smith III", and nothing follows since length 14 is
                ' below 15.
                If X > 1 Then strPreName = Strings.Left(strNewName, X - 1)
                strPreName = strPreName & SearchTerm
                If Len(strNewName) >= X + Y Then strPreName = strPreName & Strings.Right(strNewName, Len(strNewName) - X - Y + 1)
                strNewName = strPreName
            End If
        Next A
        ' fix state abbreviations
        For A = 1 To 51
            Replace = 0
            strPreName = ""
            ' Traced example: "Austin, Tx 78701" gives X = 7 and Y = 5. The left 6 characters,
            ' then ", TX ", then the right 16 - 7 - 5 + 1 = 5 characters give "Austin, TX 78701".
            ' Only the first match of each code is rewritten.
            X = InStr(UCase(strNewName), ", " & S(A) & " ")
            If X > 0 Then
                SearchTerm = ", " & S(A) & " "
                Y = 5
                Replace = 1
            End If
            If Replace = 1 Then
                If X > 1 Then strPreName = Strings.Left(strNewName, X - 1)
                strPreName = strPreName & SearchTerm
                If Len(strNewName) >= X + Y Then strPreName = strPreName & Strings.Right(strNewName, Len(strNewName) - X - Y + 1)
                strNewName = strPreName
            End If
        Next A

        ' The token table needs a trailing space or comma, so tokens at the very end are cased
        ' here instead. " L.L.C." is also shortened to " LLC".
        If UCase$(Strings.Right(strNewName, 3)) = " NE" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " NE"
        If UCase$(Strings.Right(strNewName, 3)) = " NW" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " NW"
        If UCase$(Strings.Right(strNewName, 3)) = " SE" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " SE"
        If UCase$(Strings.Right(strNewName, 3)) = " SW" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " SW"
        If UCase$(Strings.Right(strNewName, 3)) = " IV" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " IV"
        If UCase$(Strings.Right(strNewName, 3)) = " PC" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " PC"
        If UCase$(Strings.Right(strNewName, 5)) = " P.C." Then strNewName = Strings.Left(strNewName, Len(strNewName) - 5) & " P.C."
        If UCase$(Strings.Right(strNewName, 4)) = " LLC" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 4) & " LLC"
        If UCase$(Strings.Right(strNewName, 7)) = " L.L.C." Then strNewName = Strings.Left(strNewName, Len(strNewName) - 7) & " LLC"
        If UCase$(Strings.Right(strNewName, 3)) = " MD" Then strNewName = Strings.Left(strNewName, Len(strNewName) - 3) & " MD"
        If UCase$(Strings.Right(strNewName, 5)) = " M.D." Then strNewName = Strings.Left(strNewName, Len(strNewName) - 5) & " M.D."

        For A = 1 To 51
            ' Handles a state code that ends the string, which the loop above misses because it
            ' needs a trailing space. For example, "Dallas, Tx" becomes "Dallas, TX".
            If UCase$(Strings.Right(strNewName, 4)) = ", " & S(A) Then strNewName = Strings.Left(strNewName, Len(strNewName) - 4) & ", " & S(A)
        Next A

        ' Traced example: "Mcdonald" becomes "McDonald". A bare "Mc" of length 2 is left
        ' unchanged.
        If UCase$(Strings.Left(strNewName, 2)) = "MC" And Len(strNewName) > 2 Then
            strLocal = Mid$(strNewName, 3, 1)
            strNewName = "Mc" & UCase$(strLocal) & Strings.Right(strNewName, Len(strNewName) - 3)
        End If

        m_strSender = strNewName
    End Sub
    ''' <summary>
    ''' Looks up city and state for m_strNeedZip through m_ConnectionZ. If the connection is closed
    ''' or broken it reconnects first, and it returns early if the connection is still not open.
    ''' </summary>
    Private Sub GetZip()
        ' get zip
        m_strZipCity = ""
        m_strZipState = ""
        ' This turns a ZIP+4 value such as "12345-6789" into "12345" before the lookup.
        If Len(m_strNeedZip) > 5 Then
            m_strNeedZip = Strings.Left(m_strNeedZip, 5)
        End If
        ' OleDb binds "?" placeholders by position, so the name given to the parameter below has
        ' no effect on matching.
        Dim strQuery As String = "SELECT ZIPCodes.City, States.StateAbbreviation FROM States"
        strQuery &= " INNER JOIN ZIPCodes ON States.StateCode = ZIPCodes.StateCode"
        strQuery &= " WHERE ZIPCodes.ZIPCode = ?;"

        If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then
            Call GetConnectionZ()
            ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
            If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub
        End If

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strQuery, m_ConnectionZ)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("ZIPCode", If(m_strNeedZip, ""))

        ' The table is cleared first so that rows from an earlier lookup cannot be read as the
        ' result of this one.
        m_recSelectZ.Clear()
        m_daDataAdapter.Fill(m_recSelectZ)

        ' Only the first row is used when a ZIP code maps to several cities.
        If m_recSelectZ.Rows.Count > 0 Then
            m_strZipCity = Trim(m_recSelectZ.Rows(0)("City").ToString)
            m_strZipState = Trim(m_recSelectZ.Rows(0)("StateAbbreviation").ToString)
        End If
    End Sub

    ''' <summary>
    ''' Starts a hidden Word instance, puts m_strCheckText into a new document and shows Word's
    ''' spelling dialog. It then reads the text back, closes the document without saving and
    ''' releases the COM object. Errors are reported in a message box and never reach the caller.
    ''' </summary>
    Private Sub SpellChecker()
        Try
            ' create word application object
            Dim objWordApp As New Word.Application
            objWordApp.Visible = False
            objWordApp.WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMinimize
            Dim objWordDocs As Microsoft.Office.Interop.Word.Documents
            objWordDocs = objWordApp.Documents
            ' create new document
            Dim objDoc As Microsoft.Office.Interop.Word.Document = objWordDocs.Add
            Dim objRange As Microsoft.Office.Interop.Word.Range = objDoc.Range
            ' Setting the range text replaces the whole body of the new document with the text to
            ' be checked.
            objRange.Text = m_strCheckText
            ' spell check
            Try
                objDoc.Activate()
                ' CheckSpelling shows Word's modal dialog and returns only after the user finishes
                ' or cancels it.
                objDoc.CheckSpelling()
            Catch ex As Exception
                ' On this path the document is discarded and m_strCheckText is left unchanged.
                ' Close and Quit errors are ignored so that the COM release below still runs.
                MsgBox("You need Microsoft Word to use Spell Check!", MsgBoxStyle.Critical)
                Try
                    objDoc.Close(False)
                    objWordApp.Quit()
                Catch
                End Try
                Marshal.FinalReleaseComObject(objWordApp)
                Exit Sub
            End Try
            ' allows for not grammar check
            Try
                Dim strRead As String = objDoc.Range.Text
                ' The text of a Word document range ends with a final paragraph mark, which is
                ' dropped here so the text box does not gain an extra line.
                If strRead.EndsWith(vbCr) Then strRead = strRead.Substring(0, strRead.Length - 1)
                ' Word separates paragraphs with a bare CR. Collapsing CRLF to CR first and then
                ' expanding every CR avoids doubled line breaks. For example, "a" CR "b" comes
                ' back as "a" CRLF "b".
                m_strCheckText = strRead.Replace(vbCrLf, vbCr).Replace(vbCr, vbCrLf)
            Catch exu As Exception

            End Try
            ' close document
            objDoc.Close(False)
            ' close application object
            objWordApp.Quit()
            ' This loops until the runtime wrapper's reference count reaches zero, so the Word
            ' process is not kept alive by this object.
            While Marshal.ReleaseComObject(objWordApp) <> 0
            End While
            objWordApp = Nothing

        Catch ex As Exception
            ' This also catches a failure to create Word.Application itself, in which case nothing
            ' needs closing.
            MsgBox("There was a problem with the spell checker!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Empty or space-only notes are ignored. The submit and spell-check buttons stay disabled, and
    ''' the panel stays shown, for the whole synchronous Word session.
    ''' </summary>
    Private Sub CmdSpellCheck_Click(sender As Object, e As EventArgs) Handles cmdSpellCheck.Click
        If Trim(txtNewNotes.Text) = "" Then Exit Sub
        m_strCheckText = Trim(txtNewNotes.Text)
        cmdSubmit.Enabled = False
        cmdSpellCheck.Enabled = False
        Panel11.BringToFront()
        Panel11.Visible = True
        Call SpellChecker()
        ' The text is written back even when the check failed, which leaves the box holding its
        ' trimmed original text.
        txtNewNotes.Text = m_strCheckText
        Panel11.Visible = False
        cmdSpellCheck.Enabled = True
        cmdSubmit.Enabled = True
    End Sub

    Private Sub CmdSpellCheck1_Click(sender As Object, e As EventArgs) Handles cmdSpellCheck1.Click
        If Trim(txtNewNotes1.Text) = "" Then Exit Sub
        m_strCheckText = Trim(txtNewNotes1.Text)
        cmdSubmit1.Enabled = False
        cmdSpellCheck1.Enabled = False
        Panel99.BringToFront()
        Panel99.Visible = True
        Call SpellChecker()
        txtNewNotes1.Text = m_strCheckText
        Panel99.Visible = False
        cmdSubmit1.Enabled = True
        cmdSpellCheck1.Enabled = True
    End Sub

    Private Sub CmdSpellCheck2_Click(sender As Object, e As EventArgs) Handles cmdSpellCheck2.Click
        If Trim(txtNewNotes2.Text) = "" Then Exit Sub
        m_strCheckText = Trim(txtNewNotes2.Text)
        cmdSubmit2.Enabled = False
        cmdSpellCheck2.Enabled = False
        Panel10.BringToFront()
        Panel10.Visible = True
        Call SpellChecker()
        txtNewNotes2.Text = m_strCheckText
        Panel10.Visible = False
        cmdSpellCheck2.Enabled = True
        cmdSubmit2.Enabled = True
    End Sub

    ''' <summary>
    ''' This handler follows the same steps as the others but has no submit button to disable.
    ''' </summary>
    Private Sub CmdSpellCheck3_Click(sender As Object, e As EventArgs) Handles cmdSpellCheck3.Click
        If Trim(txtClientNotes.Text) = "" Then Exit Sub
        m_strCheckText = Trim(txtClientNotes.Text)
        cmdSpellCheck3.Enabled = False
        Panel12.BringToFront()
        Panel12.Visible = True
        Call SpellChecker()
        txtClientNotes.Text = m_strCheckText
        Panel12.Visible = False
        cmdSpellCheck3.Enabled = True
    End Sub

    Private Sub CmdSpellCheckG_Click(sender As Object, e As EventArgs) Handles CmdSpellCheckG.Click
        If Trim(TxtNewNotesG.Text) = "" Then Exit Sub
        m_strCheckText = Trim(TxtNewNotesG.Text)
        CmdSubmitG.Enabled = False
        CmdSpellCheckG.Enabled = False
        Panel21.BringToFront()
        Panel21.Visible = True
        Call SpellChecker()
        TxtNewNotesG.Text = m_strCheckText
        Panel21.Visible = False
        CmdSpellCheckG.Enabled = True
        CmdSubmitG.Enabled = True
    End Sub

End Class
