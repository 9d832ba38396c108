Option Explicit On
Imports System.Data.OleDb

Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

    Private Sub GetConnectionDB4()
        Dim shoMsg As Short


        On Error GoTo DB4_error
        ' A Broken connection must be closed first. Open only works from Closed, and after the
        ' close the next If reopens it in this same call.
        If (m_ConnectionDB4.State = ConnectionState.Broken) Then
            m_ConnectionDB4.Close()
        End If
        If (m_ConnectionDB4.State = ConnectionState.Closed) Then
            m_ConnectionDB4.Open()
        End If
        Exit Sub

        'TO ERROR

DB4_error:
        ' shoMsg is local and starts at 0 on every call. Resume re-runs the failing Close or Open
        ' up to nine times without a prompt, and the tenth failure asks the user. After a Yes,
        ' shoMsg stays at 10 or more, so every later failure asks again with no silent retries.
        shoMsg = shoMsg + 1
        If shoMsg < 10 Then
            Resume
        End If

        'sets the cursor back to the default setting
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMsg As String
        Dim strButton As String
        Dim Msg, Style, Response, Title
        'display the error message
        strMsg = "Online server is busy. Do you want to try to reconnect?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton1     ' Define buttons.
        Title = "Server Busy - Retry?"    ' Define title.
        Response = MsgBox(strMsg, Style, Title)
        If Response = vbNo Then

            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoSkipShutDown = 1   'stops it from trying to update log when it shuts down
            ' Me.Close() does not end this method or its caller. Control returns with the
            ' connection still not open, and the caller keeps running.
            Me.Close()      'closes program
        Else
            'turn hourglasses back on and try again
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub

    Private Sub GetConnectionDB5()
        Dim shoMsg As Short


        On Error GoTo DB5_error
        If (m_ConnectionDB5.State = ConnectionState.Broken) Then
            m_ConnectionDB5.Close()
        End If
        If (m_ConnectionDB5.State = ConnectionState.Closed) Then
            m_ConnectionDB5.Open()
        End If
        Exit Sub

        'TO ERROR

DB5_error:
        ' This uses the same retry rule as GetConnectionDB4: nine silent retries, then a prompt on
        ' every further failure.
        shoMsg = shoMsg + 1
        If shoMsg < 10 Then
            Resume
        End If

        'sets the cursor back to the default setting
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim strMsg As String
        Dim strButton As String
        Dim Msg, Style, Response, Title
        'display the error message
        strMsg = "Online server is busy. Do you want to try to reconnect?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton1     ' Define buttons.
        Title = "Server Busy - Retry?"    ' Define title.
        Response = MsgBox(strMsg, Style, Title)
        If Response = vbNo Then

            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoSkipShutDown = 1   'stops it from trying to update log when it shuts down
            Me.Close()      'closes program
        Else
            'turn hourglasses back on and try again
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub

    Private Sub GetConnectionM()
        Dim strMsg As String
        Dim strButton As String
        Dim shoMsg As Short
        Dim Msg, Style, Response, Title

        On Error GoTo CONM_error
        If (m_ConnectionM.State = ConnectionState.Broken) Then
            m_ConnectionM.Close()
        End If
        If (m_ConnectionM.State = ConnectionState.Closed) Then
            m_ConnectionM.Open()
        End If
        ' M, W and Z reset the cursor on success. DB4 and DB5 leave it as the caller set it.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

        'TO ERROR

CONM_error:
        ' This uses the same retry rule as GetConnectionDB4: nine silent retries, then a prompt on
        ' every further failure.
        shoMsg = shoMsg + 1
        If shoMsg < 10 Then
            Resume
        End If
        'Changed cursor to default in case change needed
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        'display the error message
        strMsg = "Your local server is busy (M). Do you want to try to reconnect?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton1     ' Define buttons.
        Title = "Server Busy - Retry?"    ' Define title.
        Response = MsgBox(strMsg, Style, Title)
        If Response = vbNo Then
            MsgBox("You have failed to connect to your local database (M). DraraFen will now close.", vbCritical)
            m_shoSkipShutDown = 1   'stops it from trying to update log when it shuts down
            Me.Close()      'closes program
        Else
            'turn hourglasses back on and try again
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    Private Sub GetConnectionW()
        Dim strMsg As String
        Dim strButton As String
        Dim shoMsg As Short
        Dim Msg, Style, Response, Title

        On Error GoTo CONW_error
        If (m_ConnectionW.State = ConnectionState.Broken) Then
            m_ConnectionW.Close()
        End If
        If (m_ConnectionW.State = ConnectionState.Closed) Then
            m_ConnectionW.Open()
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

        'TO ERROR

CONW_error:
        ' This uses the same retry rule as GetConnectionDB4: nine silent retries, then a prompt on
        ' every further failure.
        shoMsg = shoMsg + 1
        If shoMsg < 10 Then
            Resume
        End If
        'Changed cursor to default in case change needed
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        'display the error message
        strMsg = "Your local server is busy (W). Do you want to try to reconnect?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton1     ' Define buttons.
        Title = "Server Busy - Retry?"    ' Define title.
        Response = MsgBox(strMsg, Style, Title)
        If Response = vbNo Then
            MsgBox("You have failed to connect to your local database (W). DraraFen will now close.", vbCritical)
            m_shoSkipShutDown = 1   'stops it from trying to update log when it shuts down
            Me.Close()      'closes program
        Else
            'turn hourglasses back on and try again
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    'now we call the Zip DB 
    Private Sub GetConnectionZ()
        Dim strMsg As String
        Dim strButton As String
        Dim shoMsg As Short
        Dim Msg, Style, Response, Title

        On Error GoTo CONZ_error

        'i set it to closed (changes to 0 - unused) so that next time it connects
        'it will make a new connect
        If (m_ConnectionZ.State = ConnectionState.Broken) Then
            m_ConnectionZ.Close()
        End If
        If (m_ConnectionZ.State = ConnectionState.Closed) Then
            m_ConnectionZ.Open()
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub        'exit sub because everything worked

        'TO ERROR

CONZ_error:
        ' This uses the same retry rule as GetConnectionDB4: nine silent retries, then a prompt on
        ' every further failure.
        shoMsg = shoMsg + 1
        If shoMsg < 10 Then
            Resume
        End If
        'Changed cursor to default in case change needed
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        'display the error message
        strMsg = "Your local server is busy. Do you want to try to reconnect?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton1     ' Define buttons.
        Title = "Server Busy - Retry?"    ' Define title.
        Response = MsgBox(strMsg, Style, Title)
        If Response = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoSkipShutDown = 1   'stops it from trying to update log when it shuts down
            Me.Close()      'closes program
        Else
            'turn hourglasses back on and try again
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    Private Sub CloseConnections()
        'sets all db to close because end of updates
        If (m_Connection.State = ConnectionState.Open) Or (m_Connection.State = ConnectionState.Broken) Then
            m_Connection.Close()
        End If
        If (m_ConnectionM.State = ConnectionState.Open) Or (m_ConnectionM.State = ConnectionState.Broken) Then
            m_ConnectionM.Close()
        End If
        If (m_ConnectionDB1.State = ConnectionState.Open) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
            m_ConnectionDB1.Close()
        End If
        If (m_ConnectionDB2.State = ConnectionState.Open) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
            m_ConnectionDB2.Close()
        End If
        If (m_ConnectionDB3.State = ConnectionState.Open) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
            m_ConnectionDB3.Close()
        End If
        If (m_ConnectionDB4.State = ConnectionState.Open) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
            m_ConnectionDB4.Close()
        End If
        If (m_ConnectionDB5.State = ConnectionState.Open) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
            m_ConnectionDB5.Close()
        End If
        If (m_ConnectionW.State = ConnectionState.Open) Or (m_ConnectionW.State = ConnectionState.Broken) Then
            m_ConnectionW.Close()
        End If

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        'activates the hyperlink in the website
        Dim strWeb As String
        strWeb = Trim(txtWebSite.Text)

        If InStr(UCase(strWeb), "HTTP://") = 0 And InStr(UCase(strWeb), "HTTPS://") = 0 Then
            strWeb = "http://" & strWeb
        End If
        ' Set the hour glass cursor.
        Cursor.Current = Cursors.WaitCursor

        ' Use Try to catch Process.Start error.
        Try
            ' Set LinkVisited to True to indicate
            ' that the link has been visited.
            LinkLabel3.LinkVisited = True
            ' Open the page in the default browser.
            System.Diagnostics.Process.Start(strWeb)
        Catch ex As Exception
            ' Use the MessageBox class to show simple error.
            MsgBox("Unable to open the website " & strWeb, vbCritical)
        End Try

        ' Set the hour glass cursor to default.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Set the hour glass cursor.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' DoEvents lets pending messages run so the wait cursor shows before Process.Start.
        Application.DoEvents()
        ' Use Try to catch Process.Start error.
        Try
            ' Set LinkVisited to True to indicate
            ' that the link has been visited.
            Dim recInsert As String
            ' Subject and body are always empty, so the new message has only the address filled
            ' in.
            Dim strSubject As String
            recInsert = ""
            strSubject = ""
            LinkLabel1.LinkVisited = True
            ' Start an email to the address entered, activated by clicking on link
            System.Diagnostics.Process.Start("mailto: " & Trim(txtEmail.Text) & "?subject= " & strSubject & "&body= " & recInsert)
        Catch ex As Exception
            ' Use the MessageBox class to show simple error.
            MsgBox("Unable to open link that was clicked.", vbCritical)
        End Try

        ' Set the hour glass cursor to default.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub TxtZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZip.Leave
        'a user cannot enter this value

        If InStr(Trim(sender.Text), "'") > 0 Then
            sender.Text = ""
        End If

        ' Autofill city and state when zip code entered
        m_strNeedZip = Trim(sender.Text)

        ' The lookup runs when either City or State is blank, but it then fills both. A City
        ' already typed is replaced when only State was empty.
        If Trim(txtCity.Text) = "" Or Trim(txtState.Text) = "" Then
            If m_strNeedZip > "" Then
                GetZip()
                ' UpLow reads and writes m_strSender, so the city is staged there and read back
                ' afterwards.
                If chkUpLow.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))

                    UpLow()

                    m_strZipCity = m_strSender
                End If
                If m_strZipState > "" Then
                    txtState.Text = m_strZipState
                End If
                ' GetZip resets both values to empty first, so a zip with no match leaves the text
                ' boxes as they were.
                If m_strZipCity > "" Then
                    txtCity.Text = m_strZipCity
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Recases m_strSender in place. It lowercases the text and capitalises the first letter and
    ''' each letter after a separator. It then restores fixed casing for PO boxes, directions,
    ''' suffixes, state codes and a leading Mc.
    ''' </summary>
    Private Sub UpLow()
        Dim shoCtrPo As Short
        Dim shoPosPo As Short
        Dim strFound As String
        Dim strResult As String
        Dim strCheck As String
        Dim strTest As String
        Dim strSearch As String
        Dim shoMVCount As Short
        Dim lngCounter As Long
        Dim shoFoundIt As Short
        Dim lngStateSearch As Long
        Dim shoLengthSearchState As Short
        Dim shohasIII As Short
        Dim strMcLetter As String

        strTest = ""
        strResult = ""
        strFound = ""
        Dim strArray(51) As String

        'Create Array for States used for special processing
        strArray(1) = "AK"
        strArray(2) = "AL"
        strArray(3) = "AR"
        strArray(4) = "AZ"
        strArray(5) = "CA"
        strArray(6) = "CO"
        strArray(7) = "CT"
        strArray(8) = "DC"
        strArray(9) = "DE"
        strArray(10) = "FL"
        strArray(11) = "GA"
        strArray(12) = "HI"
        strArray(13) = "IA"
        strArray(14) = "ID"
        strArray(15) = "IL"
        strArray(16) = "IN"
        strArray(17) = "KS"
        strArray(18) = "KY"
        strArray(19) = "LA"
        strArray(20) = "MA"
        strArray(21) = "MD"
        strArray(22) = "ME"
        strArray(23) = "MI"
        strArray(24) = "MN"
        strArray(25) = "MO"
        strArray(26) = "MS"
        strArray(27) = "MT"
        strArray(28) = "NC"
        strArray(29) = "ND"
        strArray(30) = "NE"
        strArray(31) = "NH"
        strArray(32) = "NJ"
        strArray(33) = "NM"
        strArray(34) = "NV"
        strArray(35) = "NY"
        strArray(36) = "OH"
        strArray(37) = "OK"
        strArray(38) = "OR"
        strArray(39) = "PA"
        strArray(40) = "RI"
        strArray(41) = "SC"
        strArray(42) = "SD"
        strArray(43) = "TN"
        strArray(44) = "TX"
        strArray(45) = "UT"
        strArray(46) = "VA"
        strArray(47) = "VT"
        strArray(48) = "WA"
        strArray(49) = "WI"
        strArray(50) = "WV"
        strArray(51) = "WY"
        'Array finished

        strCheck = Trim(LCase(m_strSender))

        ' VB Trim strips spaces only, so a leading tab survives it. One tab is removed here.
        If Len(strCheck) > 1 Then
            strTest = Strings.Left(strCheck, 1)
            If strTest = vbTab Then
                If Len(strCheck) = 1 Then
                    strCheck = ""
                Else
                    strCheck = Strings.Right(strCheck, Len(strCheck) - 1)
                End If
            End If

        End If

        If Len(strCheck) > 1 Then
            strCheck = UCase(Strings.Left(strCheck, 1)) & Strings.Right(strCheck, Len(strCheck) - 1)
        Else
            strCheck = UCase(strCheck) 'if length is only 1 uppercase it
        End If

        'Capital and keep rest lowercase
        If InStr(strCheck, " ") > 1 _
            Or InStr(strCheck, "'") > 1 _
            Or InStr(strCheck, "(") > 1 _
            Or InStr(strCheck, """") > 1 _
            Or InStr(strCheck, "-") > 1 Then

            'LOOP THROUGH STRING TO UPPERCASE
            For lngCounter = 1 To Len(strCheck)
                strTest = Mid$(strCheck, lngCounter, 1)
                ' shoMVCount marks that the previous character was a separator, and only the very
                ' next character is uppercased. "123 main st" gives "123 Main St", and "mary-jane"
                ' gives "Mary-Jane".
                If shoMVCount = 1 Then
                    strTest = UCase(strTest)
                End If
                shoMVCount = 0
                If strTest = " " Then shoMVCount = 1
                ' An apostrophe raises the next letter only at position 2. "o'neil" becomes
                ' "O'Neil", while "don't" stays "Don't".
                If strTest = "'" And lngCounter = 2 Then shoMVCount = 1
                If strTest = "(" Then shoMVCount = 1
                If strTest = "-" Then shoMVCount = 1
                If strTest = """" Then shoMVCount = 1
                strResult = strResult & strTest
            Next lngCounter
        Else
            strResult = strCheck 'keep it the way it is
        End If

        'zip stuff
        'Find previous pattern
        'Find state startchar, then scan for space,comma,nothing else, 
        'then if before, must be space,comma,nothing.

        For lngStateSearch = 1 To 17 'Find all po boxes

            shoFoundIt = 0
            strSearch = ""
            Select Case lngStateSearch  'init variables based on what value for statesearch

                Case 1
                    'Most conditions just found as the state found,
                    'But states have validation needs
                    shoCtrPo = (InStr(UCase(strResult), "PO BOX"))
                    ' This matches "PO BOX" but rewrites only its first two characters. "Box"
                    ' keeps the casing set by the loop above.
                    If shoCtrPo > 0 Then
                        ' Each case recases only the first occurrence of its pattern.
                        strFound = "PO"
                        shoLengthSearchState = 2
                        shoFoundIt = 1
                    End If
                Case 2
                    ' "p.o. box" reaches here as "P.o. Box" and leaves as "P.O. Box".
                    shoCtrPo = (InStr(UCase(strResult), "P.O. BOX"))
                    If shoCtrPo > 0 Then
                        strFound = "P.O."
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 3
                    ' Direction letters need a space before and a space or comma after, so words
                    ' that merely start with them are left alone.
                    shoCtrPo = (InStr(UCase(strResult), " NE "))
                    If shoCtrPo > 0 Then
                        strFound = " NE "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 4
                    shoCtrPo = (InStr(UCase(strResult), " NE,"))
                    If shoCtrPo > 0 Then
                        strFound = " NE,"
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 5
                    shoCtrPo = (InStr(UCase(strResult), " NW "))
                    If shoCtrPo > 0 Then
                        strFound = " NW "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 6
                    shoCtrPo = (InStr(UCase(strResult), " NW,"))
                    If shoCtrPo > 0 Then
                        strFound = " NW,"
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 7
                    shoCtrPo = (InStr(UCase(strResult), " SE "))
                    If shoCtrPo > 0 Then
                        strFound = " SE "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 8
                    shoCtrPo = (InStr(UCase(strResult), " SE,"))
                    If shoCtrPo > 0 Then
                        strFound = " SE,"
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 9
                    shoCtrPo = (InStr(UCase(strResult), " SW "))
                    If shoCtrPo > 0 Then
                        strFound = " SW "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 10
                    shoCtrPo = (InStr(UCase(strResult), " SW,"))
                    If shoCtrPo > 0 Then
                        strFound = " SW,"
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 11
                    shoCtrPo = (InStr(UCase(strResult), "D/B/A"))
                    If shoCtrPo > 0 Then
                        ' This is restored to lowercase even when typed in capitals.
                        strFound = "d/b/a"
                        shoLengthSearchState = 5
                        shoFoundIt = 1
                    End If
                Case 12
                    shoCtrPo = (InStr(UCase(strResult), " III"))
                    If shoCtrPo > 0 Then
                        strFound = " III"
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                        shohasIII = 1
                    End If
                Case 13
                    ' shohasIII is set only by case 12, which runs before this case in the same
                    ' pass.
                    If shohasIII = 0 Then ' from CAS code, if found something that ended in III won't have II
                        shoCtrPo = (InStr(UCase(strResult), " II"))
                        If shoCtrPo > 0 Then
                            strFound = " II"
                            shoLengthSearchState = 3
                            shoFoundIt = 1
                        End If
                    End If

                Case 14
                    shoCtrPo = (InStr(UCase(strResult), " IV "))
                    If shoCtrPo > 0 Then
                        strFound = " IV "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 15
                    shoCtrPo = (InStr(UCase(strResult), "US "))
                    If shoCtrPo = 1 Then 'only if first 3 chars are "US "
                        strFound = "US "
                        shoLengthSearchState = 3
                        shoFoundIt = 1
                    End If
                Case 16
                    shoCtrPo = (InStr(UCase(strResult), "C/O "))
                    If shoCtrPo = 1 Then 'only if first 4 chars are "C/O "
                        strFound = "C/O "
                        shoLengthSearchState = 4
                        shoFoundIt = 1
                    End If
                Case 17
                    shoCtrPo = (InStr(UCase(strResult), " PC,"))
                    If shoCtrPo > 0 Then 'anywhere " PC," appears
                        strFound = " PC,"
                        shoLengthSearchState = 4
                        shoFoundIt = 1

                        'If no above, go to bottom
                    End If

            End Select

            'If I found it
            If shoFoundIt = 1 Then
                ' shoLengthSearchState must equal Len(strFound). The match is swapped for strFound
                ' and the text resumes right after it. For "Po Box 12": position 1 and length 2
                ' give "PO" & Right(text, 9 - 3 + 1), which is "PO Box 12".
                If shoCtrPo > 1 Then
                    strSearch = Strings.Left(strResult, shoCtrPo - 1)
                End If
                strSearch = strSearch & strFound

                If Len(strResult) >= shoCtrPo + shoLengthSearchState Then
                    strSearch = strSearch & (Strings.Right(strResult, Len(strResult) - (shoCtrPo + shoLengthSearchState) + 1))
                End If
                strResult = strSearch
            End If

        Next lngStateSearch

        For lngStateSearch = 1 To 51  'Find all states 
            'Most conditions just found as the state found,
            'But states have validation needs
            shoFoundIt = 0
            strSearch = ""
            ' Only the first ", XX " of each state is recased, and it needs a comma before and a
            ' space after. "Springfield, il 62701" gives "Springfield, IL 62701". A state code at
            ' the very end is handled by the last loop.
            shoCtrPo = (InStr(UCase(strResult), ", " & strArray(lngStateSearch) & " "))
            If shoCtrPo > 0 Then
                strFound = (", " & strArray(lngStateSearch) & " ")
                shoLengthSearchState = 5
                shoFoundIt = 1
            End If

            'If I found it
            If shoFoundIt = 1 Then
                If shoCtrPo > 1 Then
                    strSearch = Strings.Left(strResult, shoCtrPo - 1)
                End If
                strSearch = strSearch & strFound
                If Len(strResult) >= shoCtrPo + shoLengthSearchState Then
                    strSearch = strSearch & (Strings.Right(strResult, Len(strResult) - (shoCtrPo + shoLengthSearchState) + 1))
                End If
                strResult = strSearch
            End If

        Next lngStateSearch

        'funky street suffixes
        'need to do afterwards by direction,
        'documented per ticket Errors4-298,
        'here TKT480/88

        'UCase all uppercase necessary characters
        If UCase(Strings.Right(strResult, 3)) = " NE" Then
            ' These suffix checks look only at the end of the whole text, not at each word.
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " NE"
        End If
        If UCase(Strings.Right(strResult, 3)) = " NW" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " NW"
        End If
        If UCase(Strings.Right(strResult, 3)) = " SE" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " SE"
        End If
        If UCase(Strings.Right(strResult, 3)) = " SW" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " SW"
        End If
        If UCase(Strings.Right(strResult, 3)) = " IV" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " IV"
        End If
        If UCase(Strings.Right(strResult, 3)) = " PC" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " PC"
        End If
        If UCase(Strings.Right(strResult, 5)) = " P.C." Then
            strResult = Strings.Left(strResult, Len(strResult) - 5) & " P.C."
        End If
        If UCase(Strings.Right(strResult, 4)) = " LLC" Then
            strResult = Strings.Left(strResult, Len(strResult) - 4) & " LLC"
        End If
        If UCase(Strings.Right(strResult, 7)) = " L.L.C." Then
            ' This is the one suffix rewritten to a shorter form: " L.L.C." becomes " LLC", so the
            ' result loses three characters.
            strResult = Strings.Left(strResult, Len(strResult) - 7) & " LLC"
        End If
        If UCase(Strings.Right(strResult, 3)) = " MD" Then
            strResult = Strings.Left(strResult, Len(strResult) - 3) & " MD"
        End If
        If UCase(Strings.Right(strResult, 5)) = " M.D." Then
            strResult = Strings.Left(strResult, Len(strResult) - 5) & " M.D."
        End If

        For lngStateSearch = 1 To 51  ' for states, make them all uppercase within <STATE>, format  space state space 
            'Most conditions just found as the state found,
            'But states have validation needs

            If (UCase(Strings.Right(strResult, 4)) = ", " & strArray(lngStateSearch)) Then
                strResult = Strings.Left(strResult, Len(strResult) - 4) & ", " & strArray(lngStateSearch)
            End If
        Next
        'done with zip stuff

        'Begin addition of “Mc”
        '    Here ERROR4-2192

        If UCase(Strings.Left(strResult, 2)) = "MC" And Len(strResult) > 2 Then
            ' This applies only at the start of the whole text, not per word. "mcdonald" becomes
            ' "McDonald", and "mc" alone is left as it is.
            strMcLetter = Mid$(strResult, 3, 1)
            strResult = "Mc" & UCase(strMcLetter) & Strings.Right(strResult, Len(strResult) - 3)
        End If
        ' The result goes back through m_strSender, overwriting the input.
        m_strSender = strResult

    End Sub

    Private Sub GetZip()
        Dim strZipSql As String

        ' Both values are cleared first, so a failed or empty lookup leaves callers with empty
        ' strings.
        m_strZipCity = ""
        m_strZipState = ""

        ' Only need first 5 characters of zip
        If Len(m_strNeedZip) > 5 Then
            m_strNeedZip = Strings.Left(m_strNeedZip, 5)
        End If

        'Building string to read the ZipCodes database in the online database server (DB5) for matching ZipCode and filling in text box for City and state
        'uses inner join on states
        strZipSql = "SELECT ZIPCodes.City, States.StateAbbreviation FROM States"
        strZipSql = strZipSql & " INNER JOIN ZIPCodes ON States.StateCode = ZIPCodes.StateCode"
        strZipSql = strZipSql & " WHERE ZIPCodes.ZIPCode = ?;"
        'Make sure connection is open
        If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then
            GetConnectionZ()
            ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
            If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub
        End If

        m_daDataAdapterZ = New System.Data.OleDb.OleDbDataAdapter(strZipSql, m_ConnectionZ)
        ' OleDb binds ? placeholders by position, not by name, so the name here is only a label.
        ' If() turns Nothing into an empty string.
        m_daDataAdapterZ.SelectCommand.Parameters.AddWithValue("ZIPCode", If(m_strNeedZip, ""))
        ' Fill adds to the rows already in the table. Without Clear, Rows(0) could still hold the
        ' city of an earlier zip.
        m_recSelectZ.Clear()
        m_daDataAdapterZ.Fill(m_recSelectZ)

        If m_recSelectZ.Rows.Count > 0 Then
            ' When a zip matches several rows, only the first row is used.
            m_strZipCity = Trim(m_recSelectZ.Rows(0).Item("City").ToString)
            m_strZipState = Trim(m_recSelectZ.Rows(0).Item("StateAbbreviation").ToString)
        End If

    End Sub

End Class
