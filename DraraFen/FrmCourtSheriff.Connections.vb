' Keeps the form's shared OleDb connection fields usable and handles the form's link, e-mail and
' zip-code events. Each GetConnection method checks one connection's State: Broken is closed,
' Closed is opened, and any other state is left alone. Failures go to an On Error handler that
' retries with pauses and then asks the user whether to keep retrying or close the form.
' CloseConnections releases the connections, and the zip Leave handlers pass values to GetZip and
' UpLow through the shared fields m_strNeedZip, m_strZipCity, m_strZipState and m_strSender.
Imports System.Data.OleDb

Partial Public Class FrmCourtSheriff
    Inherits Form

    ''' <summary>
    ''' shoCount starts at 0 on each call and counts failed attempts within this call only, so
    ''' retries never carry over between calls.
    ''' </summary>
    Private Sub GetConnection()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        ' A Broken connection is only closed here, so it leaves this method in the Closed state
        ' and opens on the next call.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        ElseIf m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

ErrorOccured:
        ' Trace: the first failure makes shoCount 1, which is below 10, so the code sleeps and
        ' retries. Failures 1 to 9 each wait 2 seconds, and the 10th goes to the prompt, giving
        ' ten attempts and about 18 seconds of waiting.
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            ' Resume runs the statement that raised the error again, which here is Close or Open.
            Resume
        End If
        Cursor.Current = Cursors.Default

        ' Reached after ten failed attempts. Answering No shuts the form down, and any other
        ' answer starts another round of ten attempts.
        If MsgBox("Your local server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.",
                   MsgBoxStyle.Critical)
            ' The flag is set before Me.Close(), so it already reads 1 while the form's closing
            ' code runs.
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            ' shoCount goes back to 0 before Resume so the new round gets its full ten attempts.
            ' The user can answer Yes without limit.
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Follows the same retry and prompt pattern for m_ConnectionDB1. Unlike GetConnection, it does
    ''' not reset the cursor on the success path.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        ElseIf m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
                   MsgBoxStyle.Critical)
            ' Closing here leaves m_shoSkipShutDown unchanged.
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same check-and-retry pattern as GetConnectionDB1, for m_ConnectionDB2. It sets
    ''' m_shoSkipShutDown before closing.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        ElseIf m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
                   MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        ElseIf m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
                   MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        ElseIf m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
                   MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        ElseIf m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
                   MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionM. The cursor is reset on success, and the messages carry an
    ''' (M) tag so the user can tell which connection failed.
    ''' </summary>
    Private Sub GetConnectionM()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        ElseIf m_ConnectionM.State = ConnectionState.Closed Then
            m_ConnectionM.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy (M). Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (M). DraraFen will now close.",
                   MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionW, with a (W) tag in its messages.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        ElseIf m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy (W). Do you want to try to reconnect?",
                   MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                   "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (W). DraraFen will now close.",
                    MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for m_ConnectionZ, using the untagged local-server messages.
    ''' </summary>
    Private Sub GetConnectionZ()
        Dim shoCount As Short

        On Error GoTo ErrorOccured

        If m_ConnectionZ.State = ConnectionState.Broken Then
            m_ConnectionZ.Close()
        ElseIf m_ConnectionZ.State = ConnectionState.Closed Then
            m_ConnectionZ.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

ErrorOccured:
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Threading.Thread.Sleep(2000)
            Resume
        End If
        Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical,
                  "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.",
                    MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.Default
            shoCount = 0
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Only Open or Broken connections are closed. m_ConnectionZ is not touched here.
    ''' </summary>
    Private Sub CloseConnections()
        'CLOSE CONNECTIONS
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    ''' <summary>
    ''' sender is used late-bound, so SelectedIndex and Text are looked up at run time on whatever
    ''' control raised the event.
    ''' </summary>
    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick
        ' SelectedIndex is -1 when no item is selected, so a double-click on empty space does
        ' nothing.
        If sender.SelectedIndex > -1 Then
            ' Only the last character of the item text is used. For example, text ending in "3"
            ' gives 3, and a last character that is not a digit makes Val return 0.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))
            Panel1.Visible = False
            ' DoEvents lets the hidden panel repaint before DoOnShow runs.
            Application.DoEvents()
            DoOnShow()
        End If
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Dim strDocument As String
        Dim myDocPath As String
        Dim strSearch As String
        Dim shoCtr As Short


        myDocPath = Trim(txtSheriffWebSite.Text)
        ' Uppercasing makes the scheme test case-insensitive. InStr finds the scheme anywhere in
        ' the text, not only at the start.
        strSearch = UCase(myDocPath)
        shoCtr = InStr(strSearch, "HTTP://")
        If shoCtr = 0 And InStr(strSearch, "HTTPS://") = 0 Then myDocPath = "http://" & myDocPath

        strDocument = myDocPath
        Cursor.Current = Cursors.WaitCursor
        Try
            ' The link is marked visited before the launch, so it shows as visited even when
            ' Process.Start throws.
            LinkLabel3.LinkVisited = True
            ' Process.Start with a URL string hands it to the system's default handler for that
            ' scheme.
            System.Diagnostics.Process.Start(strDocument)
        Catch ex As Exception
            MsgBox("Unable to open the website " & strDocument,
            MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default

    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim strBody As String
        Dim strSubject As String

        ' DoEvents after the cursor change lets the wait cursor show before the mail handler
        ' starts.
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            ' Subject and body are always empty, so the mail client opens with only the address
            ' filled in.
            strBody = ""
            strSubject = ""
            LinkLabel1.LinkVisited = True

            ' The mailto string is built from the trimmed sheriff e-mail text. Any failure to
            ' launch is caught and reported, and the handler goes on to reset the cursor.
            System.Diagnostics.Process.Start("mailto: " & Trim(txtSheriffEmail.Text) &
            "?subject= " & strSubject & "&body= " & strBody)
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.",
            MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub


    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim strBody As String
        Dim strSubject As String

        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            strBody = ""
            strSubject = ""
            LinkLabel2.LinkVisited = True

            ' Same as the sheriff e-mail link, but uses the court e-mail address.
            System.Diagnostics.Process.Start("mailto: " & Trim(txtCourtEmail.Text) &
             "?subject= " & strSubject & "&body= " & strBody)
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.",
            MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default

    End Sub


    Private Sub TxtCourtZip_Leave(sender As Object, e As EventArgs) Handles txtCourtZip.Leave
        ' Any apostrophe anywhere clears the whole zip field. The trimmed result, possibly empty,
        ' becomes m_strNeedZip for GetZip.
        If InStr(Trim(sender.Text), "'") > 0 Then sender.Text = ""
        m_strNeedZip = Trim(sender.Text)
        ' The lookup runs only when city or state is still blank, so values the user has already
        ' filled in are not overwritten.
        If Trim(txtCourtCity.Text) = "" Or Trim(txtState.Text) = "" Then

            ' For a string, > "" holds for any non-empty value, so an empty or cleared zip skips
            ' the lookup.
            If m_strNeedZip > "" Then
                ' GetZip works from m_strNeedZip. The code then reads the result from m_strZipCity
                ' and m_strZipState.
                GetZip()
                If chkUpLow.Checked And m_strZipCity > "" Then
                    ' UpLow takes its input from m_strSender and leaves its result there, so the
                    ' lowercased city is passed in and read back into m_strZipCity.
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                ' Only non-empty lookup results are written, so a failed lookup leaves the text
                ' boxes as they were.
                If m_strZipState > "" Then txtState.Text = m_strZipState
                If m_strZipCity > "" Then txtCourtCity.Text = m_strZipCity
            End If
        End If
    End Sub


    ''' <summary>
    ''' Mirrors TxtCourtZip_Leave but fills txtSheriffCity. It writes the same txtState box as the
    ''' court handler.
    ''' </summary>
    Private Sub TxtSheriffZip_Leave(sender As Object, e As EventArgs) Handles txtSheriffZip.Leave
        If InStr(Trim(sender.Text), "'") > 0 Then sender.Text = ""
        m_strNeedZip = Trim(sender.Text)
        ' The check includes txtState, which the court handler may already have filled, so a blank
        ' sheriff city alone is enough to trigger the lookup.
        If Trim(txtSheriffCity.Text) = "" Or Trim(txtState.Text) = "" Then

            If m_strNeedZip > "" Then
                GetZip()
                If chkUpLow.Checked And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                If m_strZipState > "" Then txtState.Text = m_strZipState
                If m_strZipCity > "" Then txtSheriffCity.Text = m_strZipCity
            End If
        End If
    End Sub

End Class
