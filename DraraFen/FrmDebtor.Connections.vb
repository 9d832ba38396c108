' Keeps the debtor form's database connections usable, rewrites its SQL text for one database
' mode, and handles a few small form controls. Each GetConnection method closes its connection if
' it is Broken and opens it if it is Closed. On failure it retries silently, then asks the user
' whether to keep trying or close the form. CloseConnections shuts the same ten connections.
' OnlineSQL edits m_strSQL in place, so it only affects text already stored there when it is
' called. m_shoOnShow works as a shared switch: the date pickers write only while it is 0, and the
' address check box marks the debtor as changed only while it isn't 1.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Partial Public Class FrmDebtor
    Inherits Form

    ''' <summary>
    ''' Quotes bare boolean literals in m_strSQL so TRUE and FALSE are compared as text, for five
    ''' patterns in turn: '= TRUE', ', TRUE', '= FALSE', ', FALSE' and '&lt;&gt; FALSE'. Each Do
    ''' loop searches again until FindOutsideQuotes returns 0, so every unquoted occurrence is
    ''' rewritten, not only the first. A rewritten spot can't match again because the inserted quote
    ''' breaks the pattern, which is what lets each loop end.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim e As Long
        ' When p_shoUseLocalOnline holds 1 for the current m_shoUseDatabase index, m_strSQL is
        ' left exactly as built; any other value goes on to the rewrite.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        ' Because the pattern is matched against the upper-cased copy, a lower-case '= true' is
        ' found as well and comes out as "= 'TRUE'".
        Do
            ' The search runs on an upper-cased copy, outside quoted text, while the cut is made
            ' in the original text. Upper-casing keeps the length, so positions found in the copy
            ' line up with m_strSQL.
            e = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' The match is 6 characters, so the tail kept is Len - e - 5 characters starting just
            ' past it. For m_strSQL = "A = TRUE" (length 8) the match is at e = 3: Left keeps "A
            ' ", Right keeps 8 - 3 - 5 = 0 characters, and the result is "A = 'TRUE'", two
            ' characters longer.
            If e > 0 Then m_strSQL = Strings.Left(m_strSQL, e - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - e - 5)
        Loop Until e = 0
        Do
            e = FindOutsideQuotes(m_strSQL, ", TRUE")
            ' Same cut as the '= TRUE' loop, for a TRUE that follows a comma; this match is also 6
            ' characters, hence the same - 5.
            If e > 0 Then m_strSQL = Strings.Left(m_strSQL, e - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - e - 5)
        Loop Until e = 0
        Do
            e = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' '= FALSE' is 7 characters, so the tail shrinks by one more. For "X = FALSE" (length
            ' 9, e = 3) Right keeps 9 - 3 - 6 = 0 characters and the result is "X = 'FALSE'".
            If e > 0 Then m_strSQL = Strings.Left(m_strSQL, e - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - e - 6)
        Loop Until e = 0
        Do
            e = FindOutsideQuotes(m_strSQL, ", FALSE")
            ' Comma form of FALSE; 7 characters, so the same - 6 as the loop above.
            If e > 0 Then m_strSQL = Strings.Left(m_strSQL, e - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - e - 6)
        Loop Until e = 0
        Do
            ' '<> FALSE' contains no '=', so the '= FALSE' loop never touches it and it needs this
            ' separate pass; at 8 characters the tail length is Len - e - 7.
            e = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If e > 0 Then m_strSQL = Strings.Left(m_strSQL, e - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - e - 7)
        Loop Until e = 0

    End Sub

    ''' <summary>
    ''' Runs on double-click, despite the _Click name. A box that is already editable is left alone.
    ''' Otherwise the box is unlocked only when p_shoAccEditNotes(p_shoDataBase) is 1 and the user
    ''' answers Yes. With any other flag value the double-click does nothing.
    ''' </summary>
    Private Sub TxtDebtorRemarks_Click(sender As Object, e As EventArgs) Handles txtDebtorRemarks.DoubleClick
        Dim strErrorMessage As String
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strMessageTitle As String

        ' sender is typed Object, so ReadOnly is resolved by late binding at run time; the handler
        ' relies on the sender being the remarks text box.
        If sender.ReadOnly = False Then Exit Sub

        If p_shoAccEditNotes(p_shoDataBase) = 1 Then
            strErrorMessage = "Do you want to make changes to notes?"
            strMessageTitle = "Make changes to notes?"
            ' vbDefaultButton2 makes No the default button, so pressing Enter keeps the box
            ' read-only.
            intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical + vbDefaultButton2, strMessageTitle)
            If intAnswer = vbNo Then Exit Sub
            sender.ReadOnly = False
        End If

    End Sub


    ''' <summary>
    ''' Makes m_Connection usable. A Broken connection is closed first, because Open only works from
    ''' the Closed state; then a Closed connection is opened. A connection that is already Open, or
    ''' in any other state, is left as it is.
    ''' </summary>
    Private Sub GetConnection()

        ' Any error from Close or Open jumps to Err_Handler, whose Resume runs the failing
        ' statement again.
        On Error GoTo Err_Handler
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        ' Clears the wait cursor that the retry path below sets before resuming.
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Handler:

        ' retryCount has no initializer, so running this Dim again after a Resume doesn't reset
        ' it; the count keeps growing across every failure within the same call.
        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        ' The first nine failures retry at once without asking. From the tenth on, the count never
        ' drops below 10 again, so after the first prompt every later failure asks the user
        ' straight away.
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Your local server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        ' On No, m_shoWhereToGo and m_shoSkipClose are set before Me.Close, so they are already in
        ' place when the form's close handling runs. The Sub then ends without another Resume.
        If intAnswer = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            ' On Yes, the wait cursor shows while Resume retries the failed Close or Open; a
            ' success reaches the cursor reset above.
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern as GetConnection, applied to m_Connection3, with the same
    ''' local-server messages and the same flags set before closing.
    ''' </summary>
    Private Sub GetConnection3()

        On Error GoTo Err_Handler
        If m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If
        If m_Connection3.State = ConnectionState.Closed Then m_Connection3.Open()
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        ' Counts failures within this call only, as in GetConnection: nine silent retries, then a
        ' prompt on each later failure.
        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Your local server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub


    ''' <summary>
    ''' Same pattern for m_ConnectionDB1, with three differences: the messages speak of the online
    ''' server, success doesn't reset the cursor, and declining sets p_shoSkipShutDown rather than
    ''' m_shoSkipClose before the form closes.
    ''' </summary>
    Private Sub GetConnectionDB1()

        On Error GoTo Err_Handler
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()
        ' Unlike GetConnection, success here leaves Cursor.Current as it is.
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Online server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoWhereToGo = 0
            ' The other online-connection methods set m_shoSkipClose at this point instead.
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1 for m_ConnectionDB2, except that declining sets m_shoSkipClose, as
    ''' the local-connection methods do.
    ''' </summary>
    Private Sub GetConnectionDB2()

        On Error GoTo Err_Handler
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        ' Nine silent retries, then a prompt on this and every later failure in the call.
        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Online server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same online-server open-and-retry as GetConnectionDB2, for m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()

        On Error GoTo Err_Handler
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Online server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same online-server open-and-retry as GetConnectionDB2, for m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()

        On Error GoTo Err_Handler
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Online server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same online-server open-and-retry as GetConnectionDB2, for m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()

        On Error GoTo Err_Handler
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Online server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same local-server pattern as GetConnection, for m_ConnectionM, including the cursor reset on
    ''' success.
    ''' </summary>
    Private Sub GetConnectionM()

        On Error GoTo Err_Handler
        If m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If
        If m_ConnectionM.State = ConnectionState.Closed Then m_ConnectionM.Open()
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Your local server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same local-server pattern as GetConnection, for m_ConnectionZ.
    ''' </summary>
    Private Sub GetConnectionZ()

        On Error GoTo Err_Handler
        If m_ConnectionZ.State = ConnectionState.Broken Then
            m_ConnectionZ.Close()
        End If
        If m_ConnectionZ.State = ConnectionState.Closed Then m_ConnectionZ.Open()
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Your local server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnection for m_ConnectionW. Only its prompt text differs: it carries '(W)',
    ''' which sets this connection's failure apart from the others that use the same wording.
    ''' </summary>
    Private Sub GetConnectionW()

        On Error GoTo Err_Handler
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Handler:

        Dim retryCount As Int16
        Dim intAnswer As MsgBoxResult                'User Reponse
        Dim strErrorMessage As String                'Messagebox Warning
        Dim strMessageTitle As String

        retryCount = retryCount + 1
        If retryCount < 10 Then Resume

        Cursor.Current = Cursors.Default
        strErrorMessage = "Your local server is busy (W). Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strErrorMessage, vbYesNo + vbCritical, strMessageTitle)
        If intAnswer = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Colours the four address boxes with txtAddress_Date's back colour when the check box is
    ''' ticked, and with txtBackColor's back colour when it isn't, so those two controls act as the
    ''' colour sources. The recolouring happens in every case; only the change flag depends on
    ''' m_shoOnShow.
    ''' </summary>
    Private Sub ChkVerifiedAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkVerifiedAddress.CheckedChanged
        If chkVerifiedAddress.Checked = True Then
            txtD_ADDRESS.BackColor = txtAddress_Date.BackColor
            txtD_CITY.BackColor = txtAddress_Date.BackColor
            txtD_State.BackColor = txtAddress_Date.BackColor
            txtD_Zip.BackColor = txtAddress_Date.BackColor
        Else
            txtD_ADDRESS.BackColor = txtBackColor.BackColor
            txtD_CITY.BackColor = txtBackColor.BackColor
            txtD_State.BackColor = txtBackColor.BackColor
            txtD_Zip.BackColor = txtBackColor.BackColor
        End If
        ' While m_shoOnShow is 1, toggling the check box doesn't mark the debtor as changed; any
        ' other value sets m_shoDebtorChanged to 1.
        If m_shoOnShow = 1 Then Exit Sub
        m_shoDebtorChanged = 1
    End Sub


    ''' <summary>
    ''' Closes each of the ten connections that the GetConnection methods open, but only those that
    ''' are Open or Broken. Closed ones are skipped, and so are those in any other state, such as
    ''' Connecting or Executing. Each check stands alone, so their order doesn't matter.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection3.State = ConnectionState.Open Or m_Connection3.State = ConnectionState.Broken Then m_Connection3.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionZ.State = ConnectionState.Open Or m_ConnectionZ.State = ConnectionState.Broken Then m_ConnectionZ.Close()
    End Sub

    ''' <summary>
    ''' Copies the picked date into txtSkiptrace_Date. Nothing happens while that box is disabled,
    ''' and nothing is written unless m_shoOnShow is 0. The handlers below repeat this pattern, each
    ''' paired with its own date box.
    ''' </summary>
    Private Sub Pick1_ValueChanged(sender As Object, e As EventArgs) Handles Pick1.ValueChanged
        If txtSkiptrace_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        ' Value is turned into text and then back into a Date by implicit conversion, which the
        ' untyped sender and late binding allow. Assigning the Date to Text then formats it with
        ' the current culture, which drops the time only when it is exactly midnight.
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSkiptrace_Date.Text = dteReceivedDate
    End Sub
    ''' <summary>
    ''' Same as Pick1_ValueChanged, writing to txtSearch02_Date.
    ''' </summary>
    Private Sub Pick2_ValueChanged(sender As Object, e As EventArgs) Handles Pick2.ValueChanged
        If txtSearch02_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch02_Date.Text = dteReceivedDate
    End Sub
    ''' <summary>
    ''' Pick3 through Pick15 follow the same pattern, each PickN filling its own txtSearchNN_Date.
    ''' </summary>
    Private Sub Pick3_ValueChanged(sender As Object, e As EventArgs) Handles Pick3.ValueChanged
        If txtSearch03_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch03_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick4_ValueChanged(sender As Object, e As EventArgs) Handles Pick4.ValueChanged
        If txtSearch04_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch04_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick5_ValueChanged(sender As Object, e As EventArgs) Handles Pick5.ValueChanged
        If txtSearch05_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch05_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick6_ValueChanged(sender As Object, e As EventArgs) Handles Pick6.ValueChanged
        If txtSearch06_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch06_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick7_ValueChanged(sender As Object, e As EventArgs) Handles Pick7.ValueChanged
        If txtSearch07_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch07_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick8_ValueChanged(sender As Object, e As EventArgs) Handles Pick8.ValueChanged
        If txtSearch08_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch08_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick9_ValueChanged(sender As Object, e As EventArgs) Handles Pick9.ValueChanged
        If txtSearch09_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch09_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick10_ValueChanged(sender As Object, e As EventArgs) Handles Pick10.ValueChanged
        If txtSearch10_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch10_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick11_ValueChanged(sender As Object, e As EventArgs) Handles Pick11.ValueChanged
        If txtSearch11_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch11_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick12_ValueChanged(sender As Object, e As EventArgs) Handles Pick12.ValueChanged
        If txtSearch12_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch12_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick13_ValueChanged(sender As Object, e As EventArgs) Handles Pick13.ValueChanged
        If txtSearch13_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch13_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick14_ValueChanged(sender As Object, e As EventArgs) Handles Pick14.ValueChanged
        If txtSearch14_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch14_Date.Text = dteReceivedDate
    End Sub
    Private Sub Pick15_ValueChanged(sender As Object, e As EventArgs) Handles Pick15.ValueChanged
        If txtSearch15_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtSearch15_Date.Text = dteReceivedDate
    End Sub

    ''' <summary>
    ''' Same pattern, filling txtAddress_Date. That box's back colour is also the verified colour
    ''' that ChkVerifiedAddress_CheckedChanged copies.
    ''' </summary>
    Private Sub PickerAddress_ValueChanged(sender As Object, e As EventArgs) Handles PickerAddress.ValueChanged
        If txtAddress_Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtAddress_Date.Text = dteReceivedDate
    End Sub


    ''' <summary>
    ''' Same pattern, filling txtPhone1Date.
    ''' </summary>
    Private Sub PickerPhone1_ValueChanged(sender As Object, e As EventArgs) Handles PickerPhone1.ValueChanged
        If txtPhone1Date.Enabled = False Then Exit Sub
        Dim dteReceivedDate As Date
        dteReceivedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then txtPhone1Date.Text = dteReceivedDate
    End Sub


End Class
