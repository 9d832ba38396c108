' Backs a licensing form. Link labels hand mailto and web addresses to the shell, and hover
' handlers give buttons and links visual feedback. CheckFields and CheckCompany double single
' quotes in the form-level company strings, and OnlineSQL rewrites boolean literals in m_strSQL as
' quoted text unless the selected database is flagged as local. The GetConnection family opens one
' connection object each, retrying silently before asking the user whether to keep trying or close
' the form. Each pass of the quote doubling doubles quotes again, so a value run through both
' CheckFields and CheckCompany ends with four quotes for every one typed.
Imports System.Data.OleDb

Partial Public Class FrmLicense
    Inherits System.Windows.Forms.Form


#Region "  Class Level Declarations "

#End Region

    ''' <summary>
    ''' Passes a mailto URI to Process.Start, which opens whatever program the system has registered
    ''' for mail; any failure, such as no registered handler, is caught and reported in a message
    ''' box instead of escaping the event.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Try

            LinkLabel1.LinkVisited = True
            ' Marking the link visited comes first, so the label changes colour even when the
            ' launch below fails.
            System.Diagnostics.Process.Start("mailto: support@softwarevendor.example")

        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the vendor site through the shell's default handler for http addresses, with the same
    ''' catch-and-report behaviour as the other link labels.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Try

            LinkLabel2.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.softwarevendor.example")

        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a licence-request mail with the software ID in the body, so the request arrives
    ''' already identifying this installation.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked

        Try
            ' The ID is taken from the p_strOnlineID array at index p_shoDataBase, so the mail
            ' reports the ID of the currently selected database entry.
            Dim strBody As String = "Please advance my license for DraraFen. My software ID number is:     " & p_strOnlineID(p_shoDataBase)
            LinkLabel5.LinkVisited = True
            ' Subject and body are appended to the mailto URI as query parameters, which the mail
            ' program uses to prefill the new message.
            System.Diagnostics.Process.Start("mailto: keycode@softwarevendor.example?subject= Request For DraraFen Licensing&body= " & strBody)

        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the three command buttons; it undoes what CommandButtons_MouseMove sets
    ''' when the pointer leaves.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(Sender As Object, e As System.EventArgs) Handles cmdExit.MouseLeave, cmdResetPlan.MouseLeave, cmdShow.MouseLeave

        Cursor.Current = Cursors.Default

        ' Sender is typed Object, so BackColor is resolved by late binding at run time; this
        ' relies on every handled control having a BackColor property.
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    ''' <summary>
    ''' Runs on every mouse move over a button, repeatedly setting the hand cursor and the highlight
    ''' colour p_clrBackColorMove.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(Sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove, cmdResetPlan.MouseMove, cmdShow.MouseMove

        Cursor.Current = Cursors.Hand

        ' The lower-case backcolor resolves to the same property because Visual Basic names are
        ' not case-sensitive.
        Sender.backcolor = p_clrBackColorMove

    End Sub

    ''' <summary>
    ''' Link labels only switch the cursor; their colour is left to the LinkLabel's own link and
    ''' visited colours.
    ''' </summary>
    Private Sub LinkLabels_MouseLeave(Sender As Object, e As System.EventArgs) Handles LinkLabel5.MouseLeave, LinkLabel2.MouseLeave, LinkLabel1.MouseLeave

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LinkLabels_MouseMove(Sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel5.MouseMove, LinkLabel2.MouseMove, LinkLabel1.MouseMove

        Cursor.Current = Cursors.Hand

    End Sub

    ''' <summary>
    ''' Any edit to one of the nine company or machine text boxes counts as a pending change.
    ''' </summary>
    Private Sub CompanyInfo_TextChanged(sender As Object, e As System.EventArgs) Handles txtComputerName.TextChanged, txtAffiliation.TextChanged, txtCompanyEmail.TextChanged, txtCompanyName.TextChanged, txtCompanyContact.TextChanged, txtCompanyAddress1.TextChanged, txtCompanyAddress2.TextChanged, txtCompanyPhone1.TextChanged, txtCompanyEmail1.TextChanged

        ' Nothing in this file sets the button back to False, so once enabled it stays enabled
        ' until other form code changes it.
        cmdResetPlan.Enabled = True

    End Sub

    ''' <summary>
    ''' Copies the trimmed text box values into the form-level company fields, then doubles every
    ''' single quote in each. That is how a quote is written inside a single-quoted SQL string
    ''' literal.
    ''' </summary>
    Private Sub CheckFields()
        Dim lngLen   As Long
        Dim lngCtr   As Long
        Dim strChar  As String
        Dim strOut   As String


        ' Trim removes leading and trailing spaces only; an all-blank box leaves an empty field,
        ' which the quote checks below pass over untouched.
        m_strCompanyName = Trim(txtCompanyName.Text)
        m_strCompanyContact = Trim(txtCompanyContact.Text)
        m_strCompanyAddress1 = Trim(txtCompanyAddress1.Text)
        m_strCompanyAddress2 = Trim(txtCompanyAddress2.Text)
        m_strCompanyPhone = Trim(txtCompanyPhone1.Text)
        m_strCompanyEmail = Trim(txtCompanyEmail.Text)
        m_strAffiliation = Trim(txtAffiliation.Text)
        m_strComputerName = Trim(txtComputerName.Text)

        ' InStr returns 0 when there is no quote, so values without one skip the character loop
        ' entirely.
        If InStr(m_strCompanyName, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyName)
            ' Mid is 1-based, hence the loop from 1 to Len. For example "O'Neil" (6 characters)
            ' becomes "O''Neil" (7 characters), because the quote is written twice.
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyName, lngCtr, 1)
                ' The extra quote is added before the character itself, so each quote comes out as
                ' two adjacent quotes.
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyName = strOut
        End If

        If InStr(m_strCompanyContact, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyContact)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyContact, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyContact = strOut
        End If

        If InStr(m_strCompanyAddress1, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyAddress1)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyAddress1, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyAddress1 = strOut
        End If

        If InStr(m_strCompanyAddress2, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyAddress2)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyAddress2, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyAddress2 = strOut
        End If

        If InStr(m_strCompanyPhone, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyPhone)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyPhone, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyPhone = strOut
        End If

        If InStr(m_strCompanyEmail, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyEmail)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyEmail, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyEmail = strOut
        End If

        If InStr(m_strAffiliation, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strAffiliation)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strAffiliation, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strAffiliation = strOut
        End If

        If InStr(m_strComputerName, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strComputerName)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strComputerName, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strComputerName = strOut
        End If


    End Sub

    ''' <summary>
    ''' Adjusts m_strSQL in place so boolean literals become quoted strings, and only when the
    ''' database chosen by m_shoUseDatabase is not flagged as local.
    ''' </summary>
    Private Sub OnlineSQL()

        Dim lngFoundIt As Long

        ' A flag value of 1 in p_shoUseLocalOnline leaves the SQL unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each loop finds the first match case-insensitively through UCase, splices in the quoted
        ' form, and searches again until InStr returns 0. The loop ends because the replacement no
        ' longer contains the searched text.
        Do
            lngFoundIt = InStr(UCase(m_strSQL), "= TRUE")
            If lngFoundIt > 0 Then
                ' Right keeps everything after the 6-character match: Len minus the start minus 5.
                ' For "WHERE X = True" (14 characters) the match starts at 9, Left keeps "WHERE X
                ' ", and Right keeps 14-9-5 = 0 characters, giving "WHERE X = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngFoundIt - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFoundIt - 5)
            End If
        Loop Until lngFoundIt = 0

        ' The comma form covers TRUE as a value in a list, such as in VALUES or SET clauses.
        Do
            lngFoundIt = InStr(UCase(m_strSQL), ", TRUE")
            If lngFoundIt > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFoundIt - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFoundIt - 5)
            End If
        Loop Until lngFoundIt = 0

        ' "= FALSE" is 7 characters, so the tail length subtracts 6 rather than 5.
        Do
            lngFoundIt = InStr(UCase(m_strSQL), "= FALSE")
            If lngFoundIt > 0 Then
                ' The literal is written in upper case whatever case the original SQL used,
                ' because only the matched span is replaced.
                m_strSQL = Strings.Left(m_strSQL, lngFoundIt - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFoundIt - 6)
            End If
        Loop Until lngFoundIt = 0

        Do
            lngFoundIt = InStr(UCase(m_strSQL), ", FALSE")
            If lngFoundIt > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFoundIt - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFoundIt - 6)
            End If
        Loop Until lngFoundIt = 0

        ' The not-equal form is searched separately because "<> FALSE" does not contain "= FALSE".
        Do
            lngFoundIt = InStr(UCase(m_strSQL), "<> FALSE")
            If lngFoundIt > 0 Then
                ' "<> FALSE" is 8 characters, so 7 is subtracted to keep the remainder that
                ' follows it.
                m_strSQL = Strings.Left(m_strSQL, lngFoundIt - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFoundIt - 7)
            End If
        Loop Until lngFoundIt = 0

    End Sub

    ''' <summary>
    ''' Opens the pricing page through the shell, with the same visited marking and error message as
    ''' the other links.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Try

            LinkLabel3.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.softwarevendor.example/pricing.html")

        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles single quotes in the company fields without first reloading them from the text
    ''' boxes, so it works on whatever the fields currently hold. This covers m_strCompanyPhone1
    ''' rather than the m_strCompanyPhone field that CheckFields fills.
    ''' </summary>
    Private Sub CheckCompany()
        Dim strChar   As String
        Dim lngLen    As Long
        Dim lngCtr    As Long
        Dim strOut    As String

        ' Running this on a field that CheckFields has already processed doubles again: "O''Neil"
        ' becomes "O''''Neil".
        If InStr(m_strCompanyName, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyName)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyName, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyName = strOut
        End If

        If InStr(m_strCompanyContact, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyContact)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyContact, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyContact = strOut
        End If

        If InStr(m_strCompanyAddress1, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyAddress1)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyAddress1, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyAddress1 = strOut
        End If

        If InStr(m_strCompanyAddress2, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyAddress2)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyAddress2, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyAddress2 = strOut
        End If

        ' Only this phone field is handled here, so m_strCompanyPhone is not altered by this
        ' method.
        If InStr(m_strCompanyPhone1, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyPhone1)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyPhone1, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyPhone1 = strOut
        End If

        If InStr(m_strCompanyEmail, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strCompanyEmail)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strCompanyEmail, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strCompanyEmail = strOut
        End If

        If InStr(m_strAffiliation, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strAffiliation)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strAffiliation, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strAffiliation = strOut
        End If

        If InStr(m_strComputerName, "'") > 0 Then
            strOut = ""
            lngLen = Len(m_strComputerName)
            For lngCtr = 1 To lngLen
                strChar = Mid(m_strComputerName, lngCtr, 1)
                If strChar = "'" Then strOut = strOut & "'"
                strOut = strOut & strChar
            Next lngCtr
            m_strComputerName = strOut
        End If

    End Sub

    ''' <summary>
    ''' Ensures m_Connection is open. It uses the classic On Error handler to retry, and ends by
    ''' closing the form if the user declines a further retry.
    ''' </summary>
    Private Sub GetConnection()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        ' Any error from Close or Open jumps to HandleErr, where Resume re-runs the very statement
        ' that failed.
        On Error GoTo HandleErr

        ' A broken connection is closed first, so the Closed test below sees it and reopens it.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

' shoCounter is a local Short starting at 0 on each call. Errors 1 to 9 resume silently, and the
' 10th shows the prompt, so there are ten failed attempts before the user is asked.
HandleErr:
        shoCounter += 1
        ' After the first prompt the counter is already 10 and keeps rising, so every later
        ' failure in the same call prompts immediately.
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        ' MsgBox returns a MsgBoxResult, stored here in a Short and compared numerically with
        ' MsgBoxResult.No.
        shoAnswer = MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        ' Declining sets m_shoWhereToGo to 0 and m_shoSkipClose to 1 before closing; these
        ' form-level flags are how the closing logic learns the form is shutting down after a
        ' connection failure.
        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Choosing Yes resumes at the failing Open with the wait cursor shown.
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry and prompt pattern as GetConnection, applied to m_Connection4, with messages that
    ''' speak of the online server and an internet connection.
    ''' </summary>
    Private Sub GetConnection4()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If

        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Opens m_ConnectionDB1 with the same retry pattern. On success it does not reset the cursor,
    ''' so a wait cursor set by a retry remains after the connection opens.
    ''' </summary>
    Private Sub GetConnectionDB1()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' This variant sets p_shoSkipShutDown instead of m_shoSkipClose, so a refusal here is
            ' signalled through a different flag from the other connection methods.
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB2; a refusal sets m_shoWhereToGo and m_shoSkipClose before
    ''' closing the form.
    ''' </summary>
    Private Sub GetConnectionDB2()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB3, with the online-server messages and the same flags on
    ''' refusal.
    ''' </summary>
    Private Sub GetConnectionDB3()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB4, again leaving the cursor unchanged when the open succeeds.
    ''' </summary>
    Private Sub GetConnectionDB4()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB5, except that the refusal path leaves m_shoWhereToGo
    ''' unchanged.
    ''' </summary>
    Private Sub GetConnectionDB5()

        Dim shoAnswer  As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        shoAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            ' Only m_shoSkipClose is set, so m_shoWhereToGo keeps whatever value it held before
            ' this call.
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Opens m_ConnectionW with the local-server wording. Like GetConnection, it restores the
    ''' default cursor on success.
    ''' </summary>
    Private Sub GetConnectionW()

        Dim shoAnswer   As Short
        Dim shoCounter  As Short

        On Error GoTo HandleErr

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

HandleErr:
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        ' The "(W)" in the text tells the user which connection failed, since the other local
        ' prompt has the same wording.
        shoAnswer = MsgBox("Your local server is busy (W). Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")

        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
End Class
