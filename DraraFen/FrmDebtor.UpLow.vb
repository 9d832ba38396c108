' Holds text and lookup helpers for the debtor form. UpLow rewrites m_strSender in place with
' corrected capitalization. GetZip reads m_strNeedZip and fills m_strZipCity and m_strZipState
' from the ZIP database. The spell-check button passes the new-notes text through a hidden Word
' instance using m_strCheckText. The submit and send buttons build dated remark entries and
' old-address lines. ResizePullDowns matches each date picker to its paired date text box. Callers
' set the shared m_ field before calling UpLow, GetZip or SpellChecker and read the result from
' the same or paired fields afterwards.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalizes the capitalization of the name or address held in m_strSender in four passes. It
    ''' lowercases the text and capitalizes word starts, then restores fixed upper-case tokens such
    ''' as PO, compass directions and suffixes. Next it restores state codes, and finally it handles
    ''' the Mc prefix before writing the result back.
    ''' </summary>
    Private Sub UpLow()
        'Check first name and last name... Capitalize the first letter of every word
        '                                  also, first letter after ' ( this one is for O'Reilly's or McArthur
        Dim intT As Short
        ' Set to 1 when the character just read is a separator, so that the next character is
        ' upper-cased; it is zero by default on entry.
        Dim intJJ As Short
        ' Set by the " III" pattern so that the " II" pattern, which would also match inside "
        ' III", is skipped.
        Dim strFixedName As String = ""
        Dim strNewName As String
        Dim strThisChar As String
        Dim lngI As Long
        Dim intS1 As Short
        Dim strFoundKey As String = ""
        ' Set to 1 when the current pattern was found, which triggers the splice below.
        Dim introman As Short
        ' Number of characters in the original text that the splice replaces with strFoundKey.
        Dim intLenk As Short
        ' Indexes 1 to 51 are filled and index 0 stays unused, so every state loop below runs 1 To
        ' 51.
        Dim strStates(51) As String
        Dim strWorkName As String
        strStates(1) = "AK"
        strStates(2) = "AL"
        strStates(3) = "AR"
        strStates(4) = "AZ"
        strStates(5) = "CA"
        strStates(6) = "CO"
        strStates(7) = "CT"
        strStates(8) = "DC"
        strStates(9) = "DE"
        strStates(10) = "FL"
        strStates(11) = "GA"
        strStates(12) = "HI"
        strStates(13) = "IA"
        strStates(14) = "ID"
        strStates(15) = "IL"
        strStates(16) = "IN"
        strStates(17) = "KS"
        strStates(18) = "KY"
        strStates(19) = "LA"
        strStates(20) = "MA"
        strStates(21) = "MD"
        strStates(22) = "ME"
        strStates(23) = "MI"
        strStates(24) = "MN"
        strStates(25) = "MO"
        strStates(26) = "MS"
        strStates(27) = "MT"
        strStates(28) = "NC"
        strStates(29) = "ND"
        strStates(30) = "NE"
        strStates(31) = "NH"
        strStates(32) = "NJ"
        strStates(33) = "NM"
        strStates(34) = "NV"
        strStates(35) = "NY"
        strStates(36) = "OH"
        strStates(37) = "OK"
        strStates(38) = "OR"
        strStates(39) = "PA"
        strStates(40) = "RI"
        strStates(41) = "SC"
        strStates(42) = "SD"
        strStates(43) = "TN"
        strStates(44) = "TX"
        strStates(45) = "UT"
        strStates(46) = "VA"
        strStates(47) = "VT"
        strStates(48) = "WA"
        strStates(49) = "WI"
        strStates(50) = "WV"
        strStates(51) = "WY"
        '****************************************************************
        strWorkName = Trim(LCase(m_strSender))
        ' Trim removes only spaces, so one leading tab can survive; it is dropped here.
        If Len(strWorkName) > 1 Then
            strThisChar = Microsoft.VisualBasic.Left(strWorkName, 1)
            If strThisChar = vbTab Then
                If Len(strWorkName) = 1 Then
                    strWorkName = ""
                Else
                    strWorkName = Microsoft.VisualBasic.Right(strWorkName, Len(strWorkName) - 1)
                End If
            End If
        End If
        ' Empty or one-character input is simply upper-cased; longer input gets only its first
        ' letter raised.
        If Len(strWorkName) > 1 Then
            strWorkName = UCase(Microsoft.VisualBasic.Left(strWorkName, 1)) & Microsoft.VisualBasic.Right(strWorkName, Len(strWorkName) - 1)
        Else
            strWorkName = UCase(strWorkName)
        End If
        '****************************************************************
        If InStr(strWorkName, " ") > 1 Or InStr(strWorkName, "'") > 1 Or InStr(strWorkName, "(") > 1 Or InStr(strWorkName, Chr(34)) > 1 Or InStr(strWorkName, "-") > 1 Then
            For lngI = 1 To Len(strWorkName)
                strThisChar = Mid(strWorkName, lngI, 1)
                If intJJ = 1 Then
                    strThisChar = UCase(strThisChar)
                End If
                intJJ = 0
                If strThisChar = " " Then intJJ = 1
                ' An apostrophe raises the next letter only in the second position, as in
                ' D'Angelo. "o'neil's" keeps a lower-case s because its later apostrophe sits at
                ' position 7.
                If strThisChar = "'" And lngI = 2 Then intJJ = 1
                If strThisChar = "(" Then intJJ = 1
                If strThisChar = "-" Then intJJ = 1
                If strThisChar = Chr(34) Then intJJ = 1
                strFixedName = strFixedName & strThisChar
            Next lngI
        Else
            strFixedName = strWorkName
        End If
        '****************************************************************
        '  that was pass#1............ match letters up ....................
        '-----------------------------------------------------------------
        'following KEY chars will be doing UCase (not in order of usage)
        'blank space
        'single quote
        'leading open parenthesis
        'leading single quote
        'dash (in Bailey-Smith), for last name only ???
        'ready to do match-up .....
        For lngI = 1 To 17
            introman = 0
            strNewName = ""
            Select Case lngI
                Case 1 : intS1 = InStr(UCase(strFixedName), "PO BOX") : If intS1 > 0 Then strFoundKey = "PO" : intLenk = 2 : introman = 1
                Case 2 : intS1 = InStr(UCase(strFixedName), "P.O. BOX") : If intS1 > 0 Then strFoundKey = "P.O." : intLenk = 4 : introman = 1
                Case 3 : intS1 = InStr(UCase(strFixedName), " NE ") : If intS1 > 0 Then strFoundKey = " NE " : intLenk = 4 : introman = 1
                Case 4 : intS1 = InStr(UCase(strFixedName), " NE,") : If intS1 > 0 Then strFoundKey = " NE," : intLenk = 4 : introman = 1
                Case 5 : intS1 = InStr(UCase(strFixedName), " NW ") : If intS1 > 0 Then strFoundKey = " NW " : intLenk = 4 : introman = 1
                Case 6 : intS1 = InStr(UCase(strFixedName), " NW,") : If intS1 > 0 Then strFoundKey = " NW," : intLenk = 4 : introman = 1
                Case 7 : intS1 = InStr(UCase(strFixedName), " SE ") : If intS1 > 0 Then strFoundKey = " SE " : intLenk = 4 : introman = 1
                Case 8 : intS1 = InStr(UCase(strFixedName), " SE,") : If intS1 > 0 Then strFoundKey = " SE," : intLenk = 4 : introman = 1
                Case 9 : intS1 = InStr(UCase(strFixedName), " SW ") : If intS1 > 0 Then strFoundKey = " SW " : intLenk = 4 : introman = 1
                Case 10 : intS1 = InStr(UCase(strFixedName), " SW,") : If intS1 > 0 Then strFoundKey = " SW," : intLenk = 4 : introman = 1
                ' d/b/a is the one token forced to lower case.
                Case 11 : intS1 = InStr(UCase(strFixedName), "D/B/A") : If intS1 > 0 Then strFoundKey = "d/b/a" : intLenk = 5 : introman = 1
                Case 12 : intS1 = InStr(UCase(strFixedName), " III") : If intS1 > 0 Then strFoundKey = " III" : intLenk = 4 : introman = 1 : intT = 1
                Case 13 : If intT = 0 Then intS1 = InStr(UCase(strFixedName), " II") : If intS1 > 0 Then strFoundKey = " II" : intLenk = 3 : introman = 1
                Case 14 : intS1 = InStr(UCase(strFixedName), " IV ") : If intS1 > 0 Then strFoundKey = " IV " : intLenk = 4 : introman = 1
                ' "US " and "C/O " are restored only when they start the text.
                Case 15 : intS1 = InStr(UCase(strFixedName), "US ") : If intS1 = 1 Then strFoundKey = "US " : intLenk = 3 : introman = 1
                Case 16 : intS1 = InStr(UCase(strFixedName), "C/O ") : If intS1 = 1 Then strFoundKey = "C/O " : intLenk = 4 : introman = 1
                Case 17 : intS1 = InStr(UCase(strFixedName), " PC,") : If intS1 > 0 Then strFoundKey = " PC," : intLenk = 4 : introman = 1
            End Select
            If introman = 1 Then
                ' Splice: the text before the match, then the corrected key, then everything after
                ' the replaced span of intLenk characters. Example: "123 Main St Ne Apt" matches "
                ' NE " at 12, giving "123 Main St" & " NE " & "Apt".
                If intS1 > 1 Then strNewName = Microsoft.VisualBasic.Left(strFixedName, intS1 - 1)
                strNewName = strNewName & strFoundKey
                If Len(strFixedName) >= intS1 + intLenk Then strNewName = strNewName & Microsoft.VisualBasic.Right(strFixedName, Len(strFixedName) - (intS1 + intLenk) + 1)
                strFixedName = strNewName
            End If
        Next lngI

        '#2 pass for states....
        For lngI = 1 To 51
            introman = 0
            strNewName = ""
            ' A state code is fixed mid-text only when it is framed as ", XX ". For example,
            ' "Springfield, Il 62701" becomes "Springfield, IL 62701".
            intS1 = InStr(UCase(strFixedName), ", " & strStates(lngI) & " ")
            If intS1 > 0 Then strFoundKey = ", " & strStates(lngI) & " " : intLenk = 5 : introman = 1
            If introman = 1 Then
                If intS1 > 1 Then strNewName = Microsoft.VisualBasic.Left(strFixedName, intS1 - 1)
                strNewName = strNewName & strFoundKey
                If Len(strFixedName) >= intS1 + intLenk Then strNewName = strNewName & Microsoft.VisualBasic.Right(strFixedName, Len(strFixedName) - (intS1 + intLenk) + 1)
                strFixedName = strNewName
            End If
        Next lngI


        '#3 pass for ending characters (LLC, PC, MD, directions) -----------
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " NE" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " NE"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " NW" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " NW"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " SE" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " SE"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " SW" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " SW"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " IV" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " IV"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " PC" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " PC"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 5)) = " P.C." Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 5) & " P.C."
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 4)) = " LLC" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 4) & " LLC"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 7)) = " L.L.C." Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 7) & " LLC"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 3)) = " MD" Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 3) & " MD"
        If UCase(Microsoft.VisualBasic.Right(strFixedName, 5)) = " M.D." Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 5) & " M.D."

        ' Covers a state code that ends the text, such as "Austin, Tx", which the mid-text pattern
        ' misses.
        For lngI = 1 To 51
            If UCase(Microsoft.VisualBasic.Right(strFixedName, 4)) = ", " & strStates(lngI) Then strFixedName = Microsoft.VisualBasic.Left(strFixedName, Len(strFixedName) - 4) & ", " & strStates(lngI)
        Next lngI

        '#4 pass for special characters after name ........ Mc ------------
        If UCase(Microsoft.VisualBasic.Left(strFixedName, 2)) = "MC" And Len(strFixedName) > 2 Then
            strNewName = Mid(strFixedName, 3, 1)
            strFixedName = "Mc" & UCase(strNewName) & Microsoft.VisualBasic.Right(strFixedName, Len(strFixedName) - 3)
        End If
        ' The result replaces the caller's input, so the caller reads it back from m_strSender.
        m_strSender = strFixedName
    End Sub

    ''' <summary>
    ''' Resets both outputs first, so a caller sees empty city and state whenever no ZIP row matches
    ''' or no connection is available.
    ''' </summary>
    Private Sub GetZip()
        Dim strSQL As String

        m_strZipCity = ""
        m_strZipState = ""
        ' Only the five-digit part is looked up, so "12345-6789" is queried as "12345".
        If Len(m_strNeedZip) > 5 Then
            m_strNeedZip = Microsoft.VisualBasic.Left(m_strNeedZip, 5)
        End If
        strSQL = "SELECT ZIPCodes.City, States.StateAbbreviation FROM States"
        strSQL = strSQL & " INNER JOIN ZIPCodes ON States.StateCode = ZIPCodes.StateCode"
        ' OleDb binds ? placeholders by position, so the parameter name added below does not
        ' affect matching.
        strSQL = strSQL & " WHERE ZIPCodes.ZIPCode = ?;"

        ' Reopens the ZIP connection when it is closed or broken before any query runs.
        If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then GetConnectionZ()
        ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
        If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionZ)
        ' A Nothing ZIP is sent as an empty string, which simply returns no rows.
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@ZIPCode", If(m_strNeedZip, ""))

        ' The shared table is cleared so that rows from an earlier lookup cannot be read as this
        ' one's result.
        m_recSelectZ.Clear()
        m_daDataAdapter.Fill(m_recSelectZ)

        ' Only the first matching row is used when a ZIP maps to several cities.
        If m_recSelectZ.Rows.Count > 0 Then
            m_strZipCity = Trim(m_recSelectZ.Rows(0).Item("City").ToString)
            m_strZipState = Trim(m_recSelectZ.Rows(0).Item("StateAbbreviation").ToString)
        End If
    End Sub

    ''' <summary>
    ''' Blank notes are ignored. The button is disabled and the panel shown while Word runs, because
    ''' SpellChecker blocks until the user closes the spelling dialog.
    ''' </summary>
    Private Sub CmdSpellCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpellCheck.Click
        If Trim(txtNewNotes.Text) = "" Then Exit Sub
        cmdSpellCheck.Enabled = False
        Panel99.Visible = True
        m_strCheckText = Trim(txtNewNotes.Text)
        SpellChecker()
        ' If SpellChecker failed, m_strCheckText still holds the trimmed original, so the notes
        ' come back trimmed but otherwise unchanged.
        txtNewNotes.Text = m_strCheckText
        Panel99.Visible = False
        cmdSpellCheck.Enabled = True
    End Sub


    ''' <summary>
    ''' Copies m_strCheckText into a new document in a hidden Word instance and runs Word's spelling
    ''' dialog on it. The corrected text is written back into m_strCheckText. On any failure the
    ''' text stays as it was and a message is shown.
    ''' </summary>
    Private Sub SpellChecker()
        Try
            Dim objWord As Microsoft.Office.Interop.Word.Application = New Microsoft.Office.Interop.Word.ApplicationClass()

            With objWord
                .Visible = False
                .WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMinimize
            End With

            Dim objDocs As Microsoft.Office.Interop.Word.Documents = objWord.Documents
            Dim objDoc As Microsoft.Office.Interop.Word.Document
            Dim objRange As Microsoft.Office.Interop.Word.Range
            objDoc = objDocs.Add()

            objRange = objDoc.Range
            objRange.Text = m_strCheckText

            ' Missing.Value fills every optional COM argument, so Word uses its defaults.
            Dim obj As Object = System.Reflection.Missing.Value

            Try
                objDoc.Activate()
                ' Opens Word's interactive spelling check and returns only when the user finishes
                ' or cancels it.
                objDoc.CheckSpelling(obj, obj, obj, obj, obj, obj, obj, obj, obj, obj, obj, obj)
            Catch ex As Exception
                MsgBox("You need Microsoft Word to use Spell Check!", MsgBoxStyle.Critical, Nothing)
                Try
                    objDoc.Close(False, obj, obj)
                    objWord.Quit(obj, obj, obj)
                Catch
                End Try
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objWord)
                Exit Sub
            End Try

            Try
                Dim strRead As String = objDoc.Range(obj, obj).Text
                ' Word's document range ends with a paragraph mark, which is removed so the text
                ' does not grow on each check.
                If strRead.EndsWith(vbCr) Then strRead = strRead.Substring(0, strRead.Length - 1)
                ' Word separates paragraphs with a bare CR. Existing CRLF pairs are first
                ' collapsed to CR so the second Replace does not double them, and then every CR
                ' becomes CRLF for the text box.
                m_strCheckText = strRead.Replace(vbCrLf, vbCr).Replace(vbCr, vbCrLf)
            Catch SPELL As Exception
            End Try

            ' Passing False discards the temporary document without a save prompt.
            objDoc.Close(False, obj, obj)
            objWord.Quit(obj, obj, obj)
            ' Releases until the reference count reaches zero, so the Word process is not kept
            ' alive by this wrapper.
            While System.Runtime.InteropServices.Marshal.ReleaseComObject(objWord) <> 0
            End While
            objWord = Nothing

        Catch pellcheck As Exception
            MsgBox("There was a problem with the spell checker!", MsgBoxStyle.Critical, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Prepends the new note to the remarks so that the newest entry comes first. Each entry has a
    ''' header with the date, time and user ID, then the note and a 60-dash separator line, followed
    ''' by the older remarks.
    ''' </summary>
    Private Sub CmdSubmit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit1.Click
        Dim strLine As String = ""
        If Trim(txtNewNotes.Text) = "" Then Exit Sub
        Dim lngI As Long
        For lngI = 1 To 60
            strLine = strLine & "-"
        Next lngI
        Dim strNotes As String
        strNotes = Trim(txtDebtorRemarks.Text)
        ' The user ID is picked from p_strUserID by the current p_shoDataBase index.
        txtDebtorRemarks.Text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbNewLine
        txtDebtorRemarks.Text = txtDebtorRemarks.Text & Trim(txtNewNotes.Text) & vbNewLine & strLine & vbNewLine
        txtDebtorRemarks.Text = txtDebtorRemarks.Text & strNotes
        ' Clearing the input prevents the same note from being added twice.
        txtNewNotes.Text = ""
    End Sub

    ''' <summary>
    ''' Prepends a record of the current address fields and address date to the new notes.
    ''' </summary>
    Private Sub CmdSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' Any non-empty text compares greater than "", so existing notes move to the next line
        ' below the inserted address.
        If txtNewNotes.Text > "" Then
            txtNewNotes.Text = vbNewLine & txtNewNotes.Text
        End If
        ' Produces, for example, "Old Address: 12 Oak St, Austin, TX  78701 - " followed by the
        ' address date text, then any earlier notes.
        txtNewNotes.Text = "Old Address: " & txtD_ADDRESS.Text & ", " & txtD_CITY.Text & ", " & txtD_State.Text & "  " & txtD_Zip.Text & " - " & txtAddress_Date.Text & txtNewNotes.Text
    End Sub

    ''' <summary>
    ''' Gives each date picker the font and height of its paired date text box. The width is the
    ''' text box width plus 33 pixels, which adds room for the drop-down button.
    ''' </summary>
    Private Sub ResizePullDowns()
        Dim shoExtend1 As Short = 20
        Dim shoExtend2 As Short = 33

        PickerPhone1.Font = txtPhone1Date.Font
        PickerPhone1.Width = txtPhone1Date.Width + shoExtend2
        PickerPhone1.Height = txtPhone1Date.Height

        PickerPhone2.Font = txtPhone2Date.Font
        PickerPhone2.Width = txtPhone2Date.Width + shoExtend2
        PickerPhone2.Height = txtPhone2Date.Height

        PickerAddress.Font = txtAddress_Date.Font
        PickerAddress.Width = txtAddress_Date.Width + shoExtend2
        PickerAddress.Height = txtAddress_Date.Height

        Pick1.Font = txtSkiptrace_Date.Font
        Pick1.Width = txtSkiptrace_Date.Width + shoExtend2
        Pick1.Height = txtSkiptrace_Date.Height

        Pick2.Font = txtSearch02_Date.Font
        Pick2.Width = txtSearch02_Date.Width + shoExtend2
        Pick2.Height = txtSearch02_Date.Height

        Pick3.Font = txtSearch03_Date.Font
        Pick3.Width = txtSearch03_Date.Width + shoExtend2
        Pick3.Height = txtSearch03_Date.Height

        Pick4.Font = txtSearch04_Date.Font
        Pick4.Width = txtSearch04_Date.Width + shoExtend2
        Pick4.Height = txtSearch04_Date.Height

        Pick5.Font = txtSearch05_Date.Font
        Pick5.Width = txtSearch05_Date.Width + shoExtend2
        Pick5.Height = txtSearch05_Date.Height

        Pick6.Font = txtSearch06_Date.Font
        Pick6.Width = txtSearch06_Date.Width + shoExtend2
        Pick6.Height = txtSearch06_Date.Height

        Pick7.Font = txtSearch07_Date.Font
        Pick7.Width = txtSearch07_Date.Width + shoExtend2
        Pick7.Height = txtSearch07_Date.Height

        Pick8.Font = txtSearch08_Date.Font
        Pick8.Width = txtSearch08_Date.Width + shoExtend2
        Pick8.Height = txtSearch08_Date.Height

        Pick9.Font = txtSearch09_Date.Font
        Pick9.Width = txtSearch09_Date.Width + shoExtend2
        Pick9.Height = txtSearch09_Date.Height

        Pick10.Font = txtSearch10_Date.Font
        Pick10.Width = txtSearch10_Date.Width + shoExtend2
        Pick10.Height = txtSearch10_Date.Height

        Pick11.Font = txtSearch11_Date.Font
        Pick11.Width = txtSearch11_Date.Width + shoExtend2
        Pick11.Height = txtSearch11_Date.Height

        Pick12.Font = txtSearch12_Date.Font
        Pick12.Width = txtSearch12_Date.Width + shoExtend2
        Pick12.Height = txtSearch12_Date.Height

        Pick13.Font = txtSearch13_Date.Font
        Pick13.Width = txtSearch13_Date.Width + shoExtend2
        Pick13.Height = txtSearch13_Date.Height

        Pick14.Width = txtSearch14_Date.Width + shoExtend2
        Pick14.Height = txtSearch14_Date.Height
        Pick14.Font = txtSearch14_Date.Font

        Pick15.Width = txtSearch15_Date.Width + shoExtend2
        Pick15.Height = txtSearch15_Date.Height
        Pick15.Font = txtSearch15_Date.Font

    End Sub

End Class
