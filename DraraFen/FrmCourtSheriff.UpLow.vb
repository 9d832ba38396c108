' Cleans up the capitalization of the text held in m_strSender, looks up the city and state for a
' ZIP code, builds a time-based ID number and rescales the form's controls by the resolution
' factors. Each routine takes its input from a form or program field and writes its result to
' another field, so a caller sets the input, makes the call, then reads the output. UpLow works
' through its passes in a fixed order, with each pass editing the result of the one before. GetZip
' reconnects through GetConnectionZ when the ZIP connection is closed or broken.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Imports System.Threading

Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in passes on one working string. It lowercases everything, capitalizes the first
    ''' letter and each letter after a separator, then forces known tokens back to a fixed case.
    ''' Those tokens are PO boxes, compass directions, suffixes such as III and LLC, state codes and
    ''' a leading Mc. Each token pass matches without regard to case and changes only the casing of
    ''' text already present.
    ''' </summary>
    Private Sub UpLow()
        'make comprehensive effort to display string in upper and lower case
        'even though if originally entered as all upper or all lower case
        Dim strEntry As String = ""
        Dim lngC As Long

        Dim iFound As Short
        Dim iProg As Short
        Dim strProg As String = ""
        Dim iTotal As Short
        Dim iLastPrefix As Short
        Dim iOK As Short
        Dim strTmp As String

        Dim strChar2 As String
        Dim strMc As String

        ' Index 0 is never filled. Slots 1 to 51 hold the two-letter codes used by both state
        ' passes below.
        Dim strStates(51) As String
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

        ' Starting from all lowercase is what lets the later passes work the same way on input
        ' typed in all caps or all lowercase.
        strTmp = Trim(LCase(m_strSender))

        ' A leading tab is stripped only when the text has at least two characters. Trim removes
        ' only spaces, so a tab would otherwise take the capital letter meant for the first real
        ' character.
        If Len(strTmp) > 1 Then
            strChar2 = Microsoft.VisualBasic.Left(strTmp, 1)
            If strChar2 = vbTab Then                         'tab char
                If Len(strTmp) = 1 Then
                    strTmp = ""
                Else
                    strTmp = Microsoft.VisualBasic.Right(strTmp, Len(strTmp) - 1)
                End If
            End If
        End If

        ' The first character is always capitalized, even when no word-splitting pass follows.
        If Len(strTmp) > 1 Then
            strTmp = UCase(Microsoft.VisualBasic.Left(strTmp, 1)) & Microsoft.VisualBasic.Right(strTmp, Len(strTmp) - 1)
        Else
            strTmp = UCase(strTmp)
        End If

        ' The word pass runs only when some separator turns up after the first character.
        If InStr(strTmp, " ") > 1 Or InStr(strTmp, "'") > 1 Or InStr(strTmp, "(") > 1 _
        Or InStr(strTmp, Chr(34)) > 1 Or InStr(strTmp, "-") > 1 Then

            ' iFound carries across iterations, so the character after a separator is uppercased.
            ' An apostrophe counts only at position 2, so "o'brien-smith" becomes "O'Brien-Smith",
            ' while "john's" keeps its lowercase s.
            For lngC = 1 To Len(strTmp)
                strChar2 = Mid(strTmp, lngC, 1)
                If iFound = 1 Then strChar2 = UCase(strChar2)
                iFound = 0
                If strChar2 = " " Then iFound = 1
                If strChar2 = "'" And lngC = 2 Then iFound = 1
                If strChar2 = "(" Then iFound = 1
                If strChar2 = "-" Then iFound = 1
                If strChar2 = Chr(34) Then iFound = 1                          '"
                strEntry = strEntry & strChar2
            Next lngC
        Else
            strEntry = strTmp
        End If

        ' Each case looks for the first occurrence of one pattern, ignoring case. When found, it
        ' rebuilds strEntry as the text before it, then strProg, then the rest, so exactly iTotal
        ' characters are replaced. The order matters because each case sees the edits made by
        ' earlier ones.
        For lngC = 1 To 17
            '1=PO BOX
            '2=P.O. BOX
            '3= NE, NW, SE, SW
            '4=D/B/A
            '5=  III, (with comma may preceed it)
            '6=  II, (with comma may preceed it)
            '7=  IV,
            '8=us at front
            '9=c/o at front
            '10=PC,
            iOK = 0
            strTmp = ""
            Select Case lngC
                Case 1
                    ' Only the two letters of PO are replaced. For example, "Po Box 12" keeps "
                    ' Box 12" (9 - 3 + 1 = 7 characters) and becomes "PO Box 12".
                    iProg = InStr(UCase(strEntry), "PO BOX")
                    If iProg > 0 Then
                        strProg = "PO"
                        iTotal = 2
                        iOK = 1
                    End If
                Case 2
                    ' Only the first four characters are recased. "P.o. Box 5" becomes "P.O."
                    ' followed by " Box 5".
                    iProg = InStr(UCase(strEntry), "P.O. BOX")
                    If iProg > 0 Then
                        strProg = "P.O."
                        iTotal = 4
                        iOK = 1
                    End If
                Case 3
                    ' Cases 3 to 10 need a space before the direction and a space or comma after
                    ' it, so letters inside a word are left alone. "Main St Ne, Tulsa" matches "
                    ' NE," in case 4.
                    iProg = InStr(UCase(strEntry), " NE ")
                    If iProg > 0 Then
                        strProg = " NE "
                        iTotal = 4
                        iOK = 1
                    End If
                Case 4
                    iProg = InStr(UCase(strEntry), " NE,")
                    If iProg > 0 Then
                        strProg = " NE,"
                        iTotal = 4
                        iOK = 1
                    End If
                Case 5
                    iProg = InStr(UCase(strEntry), " NW ")
                    If iProg > 0 Then
                        strProg = " NW "
                        iTotal = 4
                        iOK = 1
                    End If
                Case 6
                    iProg = InStr(UCase(strEntry), " NW,")
                    If iProg > 0 Then
                        strProg = " NW,"
                        iTotal = 4
                        iOK = 1
                    End If
                Case 7
                    iProg = InStr(UCase(strEntry), " SE ")
                    If iProg > 0 Then
                        strProg = " SE "
                        iTotal = 4
                        iOK = 1
                    End If
                Case 8
                    iProg = InStr(UCase(strEntry), " SE,")
                    If iProg > 0 Then
                        strProg = " SE,"
                        iTotal = 4
                        iOK = 1
                    End If
                Case 9
                    iProg = InStr(UCase(strEntry), " SW ")
                    If iProg > 0 Then
                        strProg = " SW "
                        iTotal = 4
                        iOK = 1
                    End If
                Case 10
                    iProg = InStr(UCase(strEntry), " SW,")
                    If iProg > 0 Then
                        strProg = " SW,"
                        iTotal = 4
                        iOK = 1
                    End If

                Case 11
                    iProg = InStr(UCase(strEntry), "D/B/A")
                    If iProg > 0 Then
                        ' This token is forced to lowercase rather than uppercase.
                        strProg = "d/b/a"
                        iTotal = 5
                        iOK = 1
                    End If

                Case 12
                    iProg = InStr(UCase(strEntry), " III")
                    If iProg > 0 Then
                        strProg = " III"
                        iTotal = 4
                        iOK = 1
                        ' The flag makes case 13 skip, because " II" would otherwise match the
                        ' first part of " III" that was just handled.
                        iLastPrefix = 1            'use now if found
                    End If

                Case 13
                    If iLastPrefix = 0 Then
                        iProg = InStr(UCase(strEntry), " II")
                        If iProg > 0 Then
                            strProg = " II"
                            iTotal = 3
                            iOK = 1
                        End If
                    End If

                Case 14
                    iProg = InStr(UCase(strEntry), " IV ")
                    If iProg > 0 Then
                        strProg = " IV "
                        iTotal = 4
                        iOK = 1
                    End If

                Case 15
                    ' Cases 15 and 16 act only when the match is at position 1. A later occurrence
                    ' is found but left unchanged.
                    iProg = InStr(UCase(strEntry), "US ")
                    If iProg = 1 Then
                        strProg = "US "
                        iTotal = 3
                        iOK = 1
                    End If

                Case 16
                    iProg = InStr(UCase(strEntry), "C/O ")
                    If iProg = 1 Then
                        strProg = "C/O "
                        iTotal = 4
                        iOK = 1
                    End If

                Case 17
                    iProg = InStr(UCase(strEntry), " PC,")
                    If iProg > 0 Then 'anywhere " PC," appears
                        strProg = " PC,"
                        iTotal = 4
                        iOK = 1
                    End If
            End Select
            ' When the match starts at position 1 there is no prefix, so strTmp starts out empty.
            If iOK = 1 Then
                If iProg > 1 Then
                    strTmp = Microsoft.VisualBasic.Left(strEntry, iProg - 1)            'prefix
                End If
                strTmp = strTmp & strProg       'desired upper case part
                ' The tail is added only when at least one character follows the matched span. A
                ' match at the very end needs nothing more.
                If Len(strEntry) >= (iProg + iTotal) Then
                    strTmp = strTmp & Microsoft.VisualBasic.Right(strEntry, Len(strEntry) - (iProg + iTotal) + 1)
                End If
                strEntry = strTmp
            End If
        Next lngC

        ' Uppercases a state code set off as ", xx " inside the text. For example, "Austin, Tx
        ' 78701" becomes "Austin, TX 78701". The width of 5 is the length of comma, space, code
        ' and space.
        For lngC = 1 To 51
            iOK = 0
            strTmp = ""
            iProg = InStr(UCase(strEntry), ", " & strStates(lngC) & " ")
            If iProg > 0 Then
                strProg = ", " & strStates(lngC) & " "
                iTotal = 5
                iOK = 1
            End If
            If iOK = 1 Then
                If iProg > 1 Then
                    strTmp = Microsoft.VisualBasic.Left(strEntry, iProg - 1)            'prefix
                End If
                strTmp = strTmp & strProg       'desired upper case part
                If Len(strEntry) >= (iProg + iTotal) Then
                    strTmp = strTmp & Microsoft.VisualBasic.Right(strEntry, Len(strEntry) - (iProg + iTotal) + 1)
                End If
                strEntry = strTmp
            End If
        Next lngC

        'correct special abbreviations
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " NE" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " NE"
        ' Each suffix check compares the last few characters without regard to case. Right returns
        ' the whole string when it is shorter than the count, so short entries simply fail to
        ' match. Note that " L.L.C." is rewritten as " LLC", while " P.C." and " M.D." keep their
        ' periods.
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " NW" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " NW"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " SE" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " SE"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " SW" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " SW"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " IV" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " IV"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " PC" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " PC"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 5)) = " P.C." Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 5) & " P.C."
        If UCase(Microsoft.VisualBasic.Right(strEntry, 4)) = " LLC" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 4) & " LLC"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 7)) = " L.L.C." Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 7) & " LLC"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 3)) = " MD" Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 3) & " MD"
        If UCase(Microsoft.VisualBasic.Right(strEntry, 5)) = " M.D." Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 5) & " M.D."


        For lngC = 1 To 51
            ' This covers a state code at the very end, where the earlier pass found no trailing
            ' space.
            If UCase(Microsoft.VisualBasic.Right(strEntry, 4)) = ", " & strStates(lngC) Then strEntry = Microsoft.VisualBasic.Left(strEntry, Len(strEntry) - 4) & ", " & strStates(lngC)
        Next lngC

        ' A leading Mc also gets its third letter capitalized. For example, "Mcdonald" becomes
        ' "Mc" plus "D" plus the last 5 characters "onald", giving "McDonald". The length test
        ' keeps a bare "Mc" unchanged.
        If UCase(Microsoft.VisualBasic.Left(strEntry, 2)) = "MC" And Len(strEntry) > 2 Then
            strMc = Mid(strEntry, 3, 1)
            strEntry = "Mc" & UCase(strMc) & Microsoft.VisualBasic.Right(strEntry, Len(strEntry) - 3)
        End If

        ' The same field is both input and output, so a second call works on text that has already
        ' been corrected.
        m_strSender = strEntry            'corrected

    End Sub

    Private Sub GetZip()

        ' Both outputs are cleared first, so a failed connection or an unknown ZIP leaves them
        ' empty rather than holding the previous lookup.
        m_strZipCity = ""                      'city for zipcode input
        m_strZipState = ""                    'state for zipcode input
        '<use to find city and state info from zip code>
        If Len(m_strNeedZip) > 5 Then m_strNeedZip = Microsoft.VisualBasic.Left(m_strNeedZip, 5)
        ' The single "?" is a positional OleDb parameter, so the ZIP value is never spliced into
        ' the SQL text.
        Dim strRetrieve As String = "SELECT ZIPCodes.City, States.StateAbbreviation FROM States"
        strRetrieve = strRetrieve & " INNER JOIN ZIPCodes ON States.StateCode = ZIPCodes.StateCode"
        strRetrieve = strRetrieve & " WHERE ZIPCodes.ZIPCode = ?;"

        If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then GetConnectionZ()
        ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
        If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub
        ' A Nothing ZIP is sent as an empty string, which simply matches no row.
        m_daDataAdapter = New OleDbDataAdapter(strRetrieve, m_ConnectionZ)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", If(m_strNeedZip, ""))
        ' Fill appends to an existing table, so the old rows are removed first to keep row 0 from
        ' belonging to an earlier lookup.
        m_recSelectZ.Clear()
        m_daDataAdapter.Fill(m_recSelectZ)

        ' Only the first matching row is used when a ZIP maps to several cities.
        If m_recSelectZ.Rows.Count > 0 Then
            m_strZipCity = Trim(m_recSelectZ.Rows(0)("City").ToString)
            m_strZipState = Trim(m_recSelectZ.Rows(0)("StateAbbreviation").ToString)
        End If

    End Sub

    ''' <summary>
    ''' The ID is the current UTC time with spaces, colons and slashes removed, followed by the
    ''' workstation number.
    ''' </summary>
    Private Sub NewIDNumber()
        Dim strTmpNew As String = ""
        Dim lngTime As Long
        ' Using UTC keeps the timestamp from repeating when the local clock falls back an hour.
        Dim strNow As Date = Now.ToUniversalTime
        ' The fixed format and the invariant culture always give 14 digits in the same calendar,
        ' whatever the machine's regional settings.
        Dim strOne As String = strNow.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim strChar As String
        Dim lngLen As Long

        lngLen = Len(strOne)
        For lngTime = 1 To lngLen
            strChar = Mid$(strOne, lngTime, 1)
            If strChar <> " " And strChar <> ":" And strChar <> "/" Then
                strTmpNew = strTmpNew & strChar
            End If
        Next lngTime
        ' Appending the workstation number keeps IDs made in the same second on different machines
        ' distinct.
        m_strNewIDNumber = strTmpNew & p_strComputerNumber

        ' The timestamp has one-second resolution. Pausing here makes the next call on this thread
        ' produce a later timestamp and therefore a different ID.
        System.Threading.Thread.Sleep(1000)              'pause 1 second
    End Sub

    ''' <summary>
    ''' Scales the position, size and font of the form's direct children and of Panel1's children.
    ''' Controls nested in any other container are not visited.
    ''' </summary>
    Private Sub SetResolution()
        Dim fNewFontSize, fOldFontSize, dblBoxHeight As Double

        ' Despite the variable names, the width factor scales X positions and widths. The height
        ' factor scales Y positions, heights and font sizes. A zero factor is treated as 1.
        fNewFontSize = p_dblWidthPer
        fOldFontSize = p_dblHeightPer
        If fNewFontSize = 0 Then fNewFontSize = 1
        If fOldFontSize = 0 Then fOldFontSize = 1

        ' With both factors at 1, nothing would change, so the loops are skipped.
        If fNewFontSize = 1 And fOldFontSize = 1 Then Exit Sub

        For Each ctl As Control In Me.Controls
            ' Panels and group boxes keep their fonts but are still moved and resized below.
            If Not UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" _
            And Not UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' The list box height is computed before the font is replaced and assigned
                ' afterward. The stored value therefore overrides any height the box takes on
                ' after the font change.
                If UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblBoxHeight = ctl.Size.Height * fOldFontSize + 1
                ' The scaled size is converted to a whole number. For example, 8.25 × 1.2 = 9.9
                ' becomes 10.
                Dim sFont As Short = ctl.Font.Size * fOldFontSize
                ctl.Font = New Drawing.Font(ctl.Font.FontFamily, sFont, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * fNewFontSize, ctl.Location.Y * fOldFontSize)

            If UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = dblBoxHeight
                ctl.Width = ctl.Size.Width * fNewFontSize
            Else
                ctl.Height = ctl.Size.Height * fOldFontSize
                ctl.Width = ctl.Size.Width * fNewFontSize
            End If

            ' Lets the form process pending messages and repaint after each control is changed.
            Application.DoEvents()
        Next

        ' The same scaling is applied to Panel1's children, whose coordinates are relative to
        ' Panel1.
        For Each ctl As Control In Panel1.Controls
            If Not UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" _
            And Not UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblBoxHeight = ctl.Size.Height * fOldFontSize + 1
                Dim sFont As Short = ctl.Font.Size * fOldFontSize
                ctl.Font = New Drawing.Font(ctl.Font.FontFamily, sFont, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * fNewFontSize, ctl.Location.Y * fOldFontSize)

            If UCase(ctl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = dblBoxHeight
                ctl.Width = ctl.Size.Width * fNewFontSize
            Else
                ctl.Height = ctl.Size.Height * fOldFontSize
                ctl.Width = ctl.Size.Width * fNewFontSize
            End If

            Application.DoEvents()
        Next

    End Sub

End Class
