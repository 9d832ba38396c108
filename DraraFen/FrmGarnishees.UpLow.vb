' Supports a Windows form with a mail link, link enabling, text case normalisation, a time-based
' ID and screen scaling. UpLow and CheckState both read and rewrite the form field m_strSender in
' place, so a caller sets it first and reads the result afterwards. UpLow lowercases the whole
' value and rebuilds its capitals, so running CheckState after it uppercases everything that
' follows the first comma-space. NewIDNumber writes its result to m_strNewIDNumber. SetResolution
' scales the form's direct children and Panel1's children by the width and height factors held in
' RecoveryModule.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by NewIDNumber: a 14-digit UTC stamp followed by
    ''' RecoveryModule.p_strComputerNumber.
    ''' </summary>
    Dim m_strNewIDNumber As String

    ''' <summary>
    ''' Builds a mailto URL from the trimmed e-mail box and hands it to the shell, which opens the
    ''' default mail handler; subject and body are empty. Any failure to launch only shows a
    ''' message, and the cursor is restored either way.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' DoEvents lets the wait cursor paint before the possibly slow Process.Start call.
        Cursor.Current = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        Try
            Dim strSubject As String = ""
            Dim strBody As String = ""

            LinkLabel1.LinkVisited = True
            System.Diagnostics.Process.Start("mailto: " & Trim(txtEmail.Text) & "?subject= " & strSubject & "&body= " & strBody)
        Catch ex As Exception

            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)

        End Try
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Both links are re-evaluated when either box loses focus, so each link is enabled exactly
    ''' when its own box holds non-blank text after trimming.
    ''' </summary>
    Private Sub TxtFields_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.Leave, txtWebSite.Leave
        'Creates hyperlink when e-mail address has data and the cursor leaves the text box

        If Trim(txtWebSite.Text) > "" Then
            LinkLabel3.Enabled = True
        Else
            LinkLabel3.Enabled = False
        End If
        If Trim(txtEmail.Text) > "" Then
            LinkLabel1.Enabled = True
        Else
            LinkLabel1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rewrites m_strSender in title case, then restores fixed capitals. For example, "john
    ''' o'brien, tx 75001" becomes "John O'brien, TX 75001". The apostrophe is not at position 2, so
    ''' the b stays lower case.
    ''' </summary>
    Private Sub UpLow()
        Dim strSender As String = ""
        ' Codes sit at indices 1 to 51; index 0 is never filled, and both loops over the array run
        ' from 1 to 51.
        Dim strSubstituteUp(51) As String
        Dim strMyValue As String = ""
        Dim strMyNewString As String = ""
        Dim strMyChar As String
        Dim y As Long
        Dim iCheck As Short
        Dim iSwap As Short
        Dim iCheck2 As Short
        Dim iLen As Short
        Dim iRomanNumerals As Short

        strSubstituteUp(1) = "AK"
        strSubstituteUp(2) = "AL"
        strSubstituteUp(3) = "AR"
        strSubstituteUp(4) = "AZ"
        strSubstituteUp(5) = "CA"
        strSubstituteUp(6) = "CO"
        strSubstituteUp(7) = "CT"
        strSubstituteUp(8) = "DC"
        strSubstituteUp(9) = "DE"
        strSubstituteUp(10) = "FL"
        strSubstituteUp(11) = "GA"
        strSubstituteUp(12) = "HI"
        strSubstituteUp(13) = "IA"
        strSubstituteUp(14) = "ID"
        strSubstituteUp(15) = "IL"
        strSubstituteUp(16) = "IN"
        strSubstituteUp(17) = "KS"
        strSubstituteUp(18) = "KY"
        strSubstituteUp(19) = "LA"
        strSubstituteUp(20) = "MA"
        strSubstituteUp(21) = "MD"
        strSubstituteUp(22) = "ME"
        strSubstituteUp(23) = "MI"
        strSubstituteUp(24) = "MN"
        strSubstituteUp(25) = "MO"
        strSubstituteUp(26) = "MS"
        strSubstituteUp(27) = "MT"
        strSubstituteUp(28) = "NC"
        strSubstituteUp(29) = "ND"
        strSubstituteUp(30) = "NE"
        strSubstituteUp(31) = "NH"
        strSubstituteUp(32) = "NJ"
        strSubstituteUp(33) = "NM"
        strSubstituteUp(34) = "NV"
        strSubstituteUp(35) = "NY"
        strSubstituteUp(36) = "OH"
        strSubstituteUp(37) = "OK"
        strSubstituteUp(38) = "OR"
        strSubstituteUp(39) = "PA"
        strSubstituteUp(40) = "RI"
        strSubstituteUp(41) = "SC"
        strSubstituteUp(42) = "SD"
        strSubstituteUp(43) = "TN"
        strSubstituteUp(44) = "TX"
        strSubstituteUp(45) = "UT"
        strSubstituteUp(46) = "VA"
        strSubstituteUp(47) = "VT"
        strSubstituteUp(48) = "WA"
        strSubstituteUp(49) = "WI"
        strSubstituteUp(50) = "WV"
        strSubstituteUp(51) = "WY"


        '****************************** Main Code ****************************************
        strMyValue = Trim(LCase(m_strSender))
        ' The value has been lowercased and trimmed, so later steps only need to raise letters. VB
        ' Trim removes spaces but not tabs, so one leading tab is stripped here when the text is
        ' longer than one character.
        If Len(strMyValue) > 1 Then
            strMyChar = Strings.Left(strMyValue, 1)
            If strMyChar = vbTab Then
                If Len(strMyValue) = 1 Then
                    strMyValue = ""
                Else
                    strMyValue = Strings.Right(strMyValue, Len(strMyValue) - 1)
                End If
            End If
        End If

        ' Capitalises the first character; a one-character value is simply uppercased.
        If Len(strMyValue) > 1 Then
            strMyValue = UCase(Strings.Left(strMyValue, 1)) & Strings.Right(strMyValue, Len(strMyValue) - 1)
        Else
            strMyValue = UCase(strMyValue)
        End If
        ' The scan runs only when a space, apostrophe, parenthesis, double quote or hyphen occurs
        ' after position 1; otherwise the text is kept as is.
        If InStr(strMyValue, " ") > 1 Or InStr(strMyValue, "'") > 1 Or InStr(strMyValue, "(") > 1 Or InStr(strMyValue, """") > 1 Or InStr(strMyValue, "-") > 1 Then
            For y = 1 To Len(strMyValue)
                strMyChar = Mid(strMyValue, y, 1)
                ' iSwap is reset on every character, so only the character directly after a
                ' separator is raised, e.g. "smith-jones" gives "Smith-Jones".
                If iSwap = 1 Then
                    strMyChar = UCase(strMyChar)
                End If
                iSwap = 0
                If strMyChar = " " Then
                    iSwap = 1
                End If
                ' An apostrophe triggers only as the second character, so "o'neil" gives "O'Neil"
                ' while "don't" stays unchanged.
                If strMyChar = "'" And y = 2 Then
                    iSwap = 1
                End If
                If strMyChar = "(" Then
                    iSwap = 1
                End If
                If strMyChar = "-" Then
                    iSwap = 1
                End If
                If strMyChar = """" Then
                    iSwap = 1
                End If
                strMyNewString = strMyNewString & strMyChar
            Next
        Else
            strMyNewString = strMyValue
        End If
        '*********************************************************************************
        '*           This loop changes "Po Box" to "PO Box"        *
        '*********************************************************************************
        For y = 1 To 18
            ' Each of the 18 passes starts clean and tests one pattern against an uppercased copy;
            ' only the first occurrence of each pattern is replaced.
            iCheck = 0
            strSender = ""
            Select Case y

                Case 1
                    ' Only the matched "PO" part (iLen 2) is replaced, so "Po Box 5" becomes "PO
                    ' Box 5" and "Box" keeps its case.
                    iCheck2 = InStr(UCase(strMyNewString), "PO BOX")
                    If iCheck2 > 0 Then
                        strMyValue = "PO"
                        iLen = 2
                        iCheck = 1
                    End If
                Case 2
                    iCheck2 = InStr(UCase(strMyNewString), "P.O. BOX")
                    If iCheck2 > 0 Then
                        strMyValue = "P.O."
                        iLen = 4
                        iCheck = 1
                    End If
                Case 3
                    ' Direction codes are matched only between a space and a following space or
                    ' comma; one at the very end of the text is handled after the loops.
                    iCheck2 = InStr(UCase(strMyNewString), " NE ")
                    If iCheck2 > 0 Then
                        strMyValue = " NE "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 4
                    iCheck2 = InStr(UCase(strMyNewString), " NE,")
                    If iCheck2 > 0 Then
                        strMyValue = " NE,"
                        iLen = 4
                        iCheck = 1
                    End If
                Case 5
                    iCheck2 = InStr(UCase(strMyNewString), " NW ")
                    If iCheck2 > 0 Then
                        strMyValue = " NW "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 6
                    iCheck2 = InStr(UCase(strMyNewString), " NW,")
                    If iCheck2 > 0 Then
                        strMyValue = " NW,"
                        iLen = 4
                        iCheck = 1
                    End If
                Case 7
                    iCheck2 = InStr(UCase(strMyNewString), " SE ")
                    If iCheck2 > 0 Then
                        strMyValue = " SE "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 8
                    iCheck2 = InStr(UCase(strMyNewString), " SE,")
                    If iCheck2 > 0 Then
                        strMyValue = " SE,"
                        iLen = 4
                        iCheck = 1
                    End If
                Case 9
                    iCheck2 = InStr(UCase(strMyNewString), " SW ")
                    If iCheck2 > 0 Then
                        strMyValue = " SW "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 10
                    iCheck2 = InStr(UCase(strMyNewString), " SW,")
                    If iCheck2 > 0 Then
                        strMyValue = " SW,"
                        iLen = 4
                        iCheck = 1
                    End If
                Case 11
                    iCheck2 = InStr(UCase(strMyNewString), "D/B/A")
                    If iCheck2 > 0 Then
                        ' The abbreviation is forced to lower case rather than upper case.
                        strMyValue = "d/b/a"
                        iLen = 5
                        iCheck = 1
                    End If
                Case 12
                    iCheck2 = InStr(UCase(strMyNewString), " III")
                    If iCheck2 > 0 Then
                        strMyValue = " III"
                        iLen = 4
                        iCheck = 1
                        ' " III" also contains " II", so this flag makes the " II" pass skip once
                        ' " III" has been found.
                        iRomanNumerals = 1
                    End If
                Case 13
                    If iRomanNumerals = 0 Then
                        iCheck2 = InStr(UCase(strMyNewString), " II")
                        If iCheck2 > 0 Then
                            strMyValue = " II"
                            iLen = 3
                            iCheck = 1
                        End If
                    End If
                Case 14
                    iCheck2 = InStr(UCase(strMyNewString), " IV ")
                    If iCheck2 > 0 Then
                        strMyValue = " IV "
                        iLen = 4
                        iCheck = 1
                    End If
                ' Cases 15 to 17 act only when the text begins with the pattern (position 1),
                ' not anywhere in it.
                Case 15
                    iCheck2 = InStr(UCase(strMyNewString), "US ")
                    If iCheck2 = 1 Then
                        strMyValue = "US "
                        iLen = 3
                        iCheck = 1
                    End If
                Case 16
                    iCheck2 = InStr(UCase(strMyNewString), "C/O ")
                    If iCheck2 = 1 Then
                        strMyValue = "C/O "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 17
                    iCheck2 = InStr(UCase(strMyNewString), "R/A ")
                    If iCheck2 = 1 Then
                        strMyValue = "R/A "
                        iLen = 4
                        iCheck = 1
                    End If
                Case 18
                    iCheck2 = InStr(UCase(strMyNewString), " PC,")
                    If iCheck2 > 0 Then 'anywhere " PC," appears
                        strMyValue = " PC,"
                        iLen = 4
                        iCheck = 1
                    End If
            End Select

            ' Splices the replacement over the match: left part, then strMyValue, then the tail.
            ' Example: "123 Main St Ne, Salem" (length 21) matches " NE," at 12, giving "123 Main
            ' St" + " NE," + Right 6 " Salem".
            If iCheck = 1 Then
                If iCheck2 > 1 Then
                    strSender = Strings.Left(strMyNewString, iCheck2 - 1)
                End If
                strSender = strSender & strMyValue
                ' When the match ends exactly at the end of the text, no tail is appended.
                If Len(strMyNewString) >= iCheck2 + iLen Then
                    strSender = strSender & Strings.Right(strMyNewString, Len(strMyNewString) - (iCheck2 + iLen) + 1)
                End If
                strMyNewString = strSender
            End If

        Next
        '*********************************************************************************
        '*           This loop changes ", Tx" to ", TX"        *
        '*********************************************************************************
        For y = 1 To 51
            iCheck = 0
            strSender = ""
            ' The trailing space means a code followed by a ZIP code or more words is matched; a
            ' code at the end of the text is handled by the later loop over the last four
            ' characters.
            iCheck2 = InStr(UCase(strMyNewString), ", " & strSubstituteUp(y) & " ")
            If iCheck2 > 0 Then
                strMyValue = ", " & strSubstituteUp(y) & " "
                iLen = 5
                iCheck = 1
            End If

            If iCheck = 1 Then
                If iCheck2 > 1 Then
                    strSender = Strings.Left(strMyNewString, iCheck2 - 1)
                End If
                strSender = strSender & strMyValue
                If Len(strMyNewString) >= iCheck2 + iLen Then
                    strSender = strSender & Strings.Right(strMyNewString, Len(strMyNewString) - (iCheck2 + iLen) + 1)
                End If
                strMyNewString = strSender
            End If
        Next
        ' These suffix checks catch codes at the very end of the text, where the space-or-comma
        ' patterns above cannot match.
        If UCase(Strings.Right(strMyNewString, 3)) = " NE" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " NE"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " NW" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " NW"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " SE" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " SE"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " SW" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " SW"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " IV" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " IV"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " PC" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " PC"
        End If
        If UCase(Strings.Right(strMyNewString, 5)) = " P.C." Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 5) & " P.C."
        End If
        If UCase(Strings.Right(strMyNewString, 4)) = " LLC" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 4) & " LLC"
        End If
        ' Unlike the other suffixes, the dotted form is replaced by the undotted " LLC", so "Acme
        ' l.l.c." ends as "Acme LLC".
        If UCase(Strings.Right(strMyNewString, 7)) = " L.L.C." Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 7) & " LLC"
        End If
        If UCase(Strings.Right(strMyNewString, 3)) = " MD" Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 3) & " MD"
        End If
        If UCase(Strings.Right(strMyNewString, 5)) = " M.D." Then
            strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 5) & " M.D."
        End If
        ' A trailing ", xx" whose letters form one of the 51 codes is uppercased, e.g. "Salem, Or"
        ' becomes "Salem, OR".
        For y = 1 To 51
            If UCase(Strings.Right(strMyNewString, 4)) = ", " & strSubstituteUp(y) Then
                strMyNewString = Strings.Left(strMyNewString, Len(strMyNewString) - 4) & ", " & strSubstituteUp(y)
            End If
        Next

        ' A leading "Mc" gets its third letter raised, e.g. "Mcdonald" becomes "McDonald"; the
        ' length test keeps Mid and Right in range.
        If UCase(Strings.Left(strMyNewString, 2)) = "MC" And Len(strMyNewString) > 2 Then
            strMyValue = Mid(strMyNewString, 3, 1)
            strMyNewString = "Mc" & UCase(strMyValue) & Strings.Right(strMyNewString, Len(strMyNewString) - 3)
        End If


        ' The result replaces the input in place, which is why callers read m_strSender
        ' afterwards.
        m_strSender = strMyNewString


    End Sub
    Private Sub CheckState()
        Dim x As Short
        ' Keeps everything through the first ", " and uppercases everything after it, e.g. "Salem,
        ' or 97301" becomes "Salem, OR 97301".
        x = InStr(m_strSender, ", ")
        If x > 0 Then
            Dim strSender As String = Strings.Left(m_strSender, x + 1)
            Dim iValue As Short = 1
            ' If the comma-space ends the string, nothing follows it and the value is left
            ' untouched.
            If Len(strSender) = Len(m_strSender) Then
                iValue = 0
            End If
            If iValue = 1 Then
                Dim strLastName As String
                strLastName = Strings.Right(m_strSender, Len(m_strSender) - Len(strSender))
                strLastName = UCase(strLastName)
                m_strSender = strSender & strLastName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds an ID from the current UTC time as yyyyMMddHHmmss plus the workstation number.
    ''' </summary>
    Private Sub NewIDNumber()
        Dim strMyNum As String = ""
        Dim min As Long
        ' UTC is used, so the stamp does not depend on the workstation's time zone.
        Dim Sender As Date = Now.ToUniversalTime
        Dim strSender As String = Sender.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim Sender2 As String
        Dim max As Long

        max = Len(strSender)
        For min = 1 To max

            Sender2 = Mid(strSender, min, 1)
            ' Spaces, colons and slashes are dropped and every other character is copied in order;
            ' the invariant-culture format here yields 14 digits.
            If Sender2 <> " " And Sender2 <> ":" And Sender2 <> "/" Then
                strMyNum = strMyNum & Sender2
            End If

        Next
        ' The workstation value is appended after the stamp, so two workstations writing in the
        ' same second still get different IDs.
        m_strNewIDNumber = strMyNum & RecoveryModule.p_strComputerNumber
    End Sub

    Private Sub NetResize1_BeforeControlResize_1(ByVal oControl As System.Windows.Forms.Control, ByRef bCtrlResize As Boolean, ByRef bFontResize As Boolean)

    End Sub


    Private Sub SetResolution()
        'this code scales the screen based on the resolution 
        Dim dblWidth As Double = RecoveryModule.p_dblWidthPer
        Dim dblheight As Double = RecoveryModule.p_dblHeightPer

        If dblWidth = 0 Then
            dblWidth = 1
        End If
        If dblheight = 0 Then
            dblheight = 1
        End If
        ' Nothing runs when both factors are 1, so an unscaled screen leaves every control as
        ' designed.
        If dblWidth <> 1 Or dblheight <> 1 Then
            Dim ctl As System.Windows.Forms.Control
            For Each ctl In Me.Controls
                Dim dblListBoxHeight As Double
                ' The full type name is compared, so only exact Panel, GroupBox and ListBox types
                ' match; derived types such as CheckedListBox fall through to the general branch.
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' The list box height is worked out before the font changes and gets 1
                        ' added, e.g. 100 px at factor 1.2 becomes 121.
                        dblListBoxHeight = ctl.Size.Height * dblheight + 1
                    End If
                    Dim sngFontSize As Short
                    ' Fonts scale by the height factor only, and CShort rounds to a whole point,
                    ' e.g. 8.25 pt at 1.2 gives 9.9, which becomes 10.
                    sngFontSize = CShort(ctl.Font.Size * dblheight)
                    ctl.Font = New Font(ctl.Font.FontFamily, sngFontSize, ctl.Font.Style)
                End If

                ' Position scales per axis, e.g. (100, 50) with factors 1.25 and 1.2 moves to
                ' (125, 60). Panels and group boxes are moved and resized but keep their font.
                ctl.Location = New Point(CInt(ctl.Location.X * dblWidth), CInt(ctl.Location.Y * dblheight))
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = CInt(dblListBoxHeight)
                    ctl.Width = CInt(ctl.Size.Width * dblWidth)
                Else
                    ctl.Height = CInt(ctl.Size.Height * dblheight)
                    ctl.Width = CInt(ctl.Size.Width * dblWidth)
                End If
                ' DoEvents repaints after each control so the form updates while scaling.
                Application.DoEvents()
            Next
            Dim ctlPanel1 As System.Windows.Forms.Control
            ' The same scaling is applied to Panel1's children. Children of other panels or group
            ' boxes are not visited, so they keep their positions relative to their container.
            For Each ctlPanel1 In Panel1.Controls
                Dim dblListBoxHeight As Double
                If UCase(ctlPanel1.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel1.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel1.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ctlPanel1.Size.Height * dblheight + 1
                    End If
                    Dim sngFontSize As Short
                    sngFontSize = CShort(ctlPanel1.Font.Size * dblheight)
                    ctlPanel1.Font = New Font(ctlPanel1.Font.FontFamily, sngFontSize, ctlPanel1.Font.Style)
                End If

                ctlPanel1.Location = New Point(CInt(ctlPanel1.Location.X * dblWidth), CInt(ctlPanel1.Location.Y * dblheight))
                If UCase(ctlPanel1.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel1.Height = CInt(dblListBoxHeight)
                    ctlPanel1.Width = CInt(ctlPanel1.Size.Width * dblWidth)
                Else
                    ctlPanel1.Height = CInt(ctlPanel1.Size.Height * dblheight)
                    ctlPanel1.Width = CInt(ctlPanel1.Size.Width * dblWidth)
                End If
                Application.DoEvents()
            Next


        End If
    End Sub

End Class
