Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices

Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------
    '
    'This form is used for the manual input of a Single Creditor
    'It allows all fields to be entered and editing is done via
    'retrieval of the required record
    '
    'All fields are reset and all masks for input are set
    '
    '------------------------------------------------------------------
    '
    'database for use in retrieving the record

    ''' <summary>
    ''' Opens m_Connection when it is Closed. Errors are retried, then the user chooses between
    ''' trying again and closing the form.
    ''' </summary>
    Private Sub GetConnection()

        On Error GoTo Wait_Connect
        ' shoCount is Static and is reset after each successful open, so it counts failures in
        ' a row. The first nine are retried silently; from the tenth on, every failure goes
        ' straight to the prompt.
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_Connection.State = ConnectionState.Broken Then
            ' A Broken connection must be closed before it can be opened again; closing it
            ' here lets the next check open it.
            m_Connection.Close()
        End If

        'if the connection is closed, open it
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoCount = 0
        Exit Sub
Wait_Connect:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            ' Resume runs the failing statement again, usually the Open, with no delay between
            ' tries.
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)

            ' Both flags are set before Me.Close so that any close handling already sees them.
            ' This method then returns to its caller with the connection still not open.
            m_shoWhereToGo = 0

            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Yes retries with no limit for as long as the user keeps answering Yes. The wait
            ' cursor is set first because the retry may block.
            Resume
        End If

    End Sub


    ''' <summary>
    ''' DB1 to DB5, M, W and Z repeat the GetConnection pattern on their own connection, and
    ''' each has its own Static retry counter.
    ''' </summary>
    Private Sub GetConnectionDB1()

        On Error GoTo Wait_Connect_DB1
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        ' On success the cursor is not reset here, unlike GetConnection, GetConnectionM,
        ' GetConnectionW and GetConnectionZ.
        shoCount = 0
        Exit Sub
Wait_Connect_DB1:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            ' Unlike the other connection routines, this No branch closes the form without
            ' setting m_shoWhereToGo or m_shoSkipClose.
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    Private Sub GetConnectionDB2()

        On Error GoTo Wait_Connect_DB2
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        shoCount = 0
        Exit Sub
Wait_Connect_DB2:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If


    End Sub

    Private Sub GetConnectionDB3()

        On Error GoTo Wait_Connect_DB3
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        shoCount = 0
        Exit Sub
Wait_Connect_DB3:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If


    End Sub

    Private Sub GetConnectionDB4()

        On Error GoTo Wait_Connect_DB4
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        shoCount = 0
        Exit Sub
Wait_Connect_DB4:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If


    End Sub

    Private Sub GetConnectionDB5()

        On Error GoTo Wait_Connect_DB5
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        shoCount = 0
        Exit Sub
Wait_Connect_DB5:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If


    End Sub
    Private Sub GetConnectionM()

        On Error GoTo Wait_Connect_M
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionM.State = ConnectionState.Closed Then
            m_ConnectionM.Open()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoCount = 0
        Exit Sub
Wait_Connect_M:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)

            m_shoWhereToGo = 0

            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    Private Sub GetConnectionW()

        On Error GoTo Wait_Connect_W
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoCount = 0
        Exit Sub
Wait_Connect_W:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy (W). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)

            m_shoWhereToGo = 0

            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    Private Sub GetConnectionZ()

        On Error GoTo Wait_Connect_Z
        Static shoCount As Short

        'always ensure connection is closed before attempting to open it
        'otherwise errors occurs on bolt down connections
        If m_ConnectionZ.State = ConnectionState.Broken Then
            m_ConnectionZ.Close()
        End If

        'if the connection is closed, open it
        If m_ConnectionZ.State = ConnectionState.Closed Then
            m_ConnectionZ.Open()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoCount = 0
        Exit Sub
Wait_Connect_Z:

        'if more than 10 close options are executed, exit the loop
        shoCount = shoCount + 1
        If shoCount < 10 Then
            Resume
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)

            m_shoWhereToGo = 0

            m_shoSkipClose = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    Private Sub TxtC_CreditorsIDName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtC_CreditorsIDName.Leave
        If chkUpLow.Checked And Trim(sender.text) > "" Then
            ' The text is trimmed and lowercased, handed to UpLow through m_strSender and read
            ' back from it. Text of only spaces fails the > "" test and is left unchanged.
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If

        ' Reserved names are refused only when p_strCompanyID differs from p_strBrisanixID.
        If p_strCompanyID <> p_strBrisanixID Then

            ' The match ignores case but not surrounding spaces, unless the text was already
            ' trimmed above.
            If UCase(txtC_CreditorsIDName.Text) = "RPS" Or UCase(txtC_CreditorsIDName.Text) = "DRARAFEN SOLUTIONS" Or UCase(txtC_CreditorsIDName.Text) = "DRARAFEN SOLUTIONS" Then
                MsgBox("'RPS' and 'DraraFen Solutions' are reserved words and can not be used in this field!", MsgBoxStyle.Critical)
                txtC_CreditorsIDName.Text = ""
                txtC_CreditorsIDName.Focus()
                ' Leaving here skips the empty-name warning below, even though the field has
                ' just been cleared.
                Exit Sub
            End If

        End If

        ' This only warns: focus is not returned, and because the test is untrimmed a name of
        ' only spaces passes.
        If txtC_CreditorsIDName.Text = "" Then
            MsgBox("The Creditor Name field must have a name in it since this is the name that will appear in different parts of the program.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Numeric_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
     txtEstValue.Leave
        'trap non numeric. If value is not required do not use
        '
        Dim decDOW As Decimal

        'exit if no content
        If txtEstValue.Text = "" Then Exit Sub

        If IsNumeric(txtEstValue.Text) Then
            ' With Option Strict Off, the string is converted to Decimal under the current
            ' culture.
            decDOW = txtEstValue.Text
            'pro-rata because report will not allow for more than 9999999.99 numbers.
            If decDOW > 9999999.99# Then
                decDOW = 9999999.99#
            End If
            ' FormatCurrency follows the regional currency settings, so under US settings the
            ' text becomes "$9,999,999.99".
            txtEstValue.Text = FormatCurrency(decDOW)
        Else
            MsgBox(txtEstValue.Text & " is not a valued number!", MsgBoxStyle.Critical)
            txtEstValue.Text = ""
            txtEstValue.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler is shared by txtLastContact and txtNextContact. Every check works on
    ''' sender, so both boxes follow the same limits.
    ''' </summary>
    Private Sub Dates_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
     txtLastContact.Leave, txtNextContact.Leave

        Dim datLimit As Date
        Dim datLowest As Date
        Dim datHighest As Date
        Dim shoLowest As Short
        Dim shoHighest As Short

        'exit if no date field
        If sender.text = "" Then Exit Sub

        'set limits for warning re potential errors
        shoLowest = -900  'general limit
        ' Both limits count days from today: -900 is about two and a half years back, and +90
        ' about three months ahead.
        shoHighest = +90  'general limit

        datLowest = DateAdd(DateInterval.Day, shoLowest, Today)
        datHighest = DateAdd(DateInterval.Day, shoHighest, Today)

        'absolute limit
        datLimit = "1/1/1900"

        If IsDate(sender.Text) Then

            ' Writing the CDate result back puts the text in the current culture's date format
            ' before the checks below read it again.
            sender.text = CDate(sender.text)
            'trap dates older than 1 / 1 / 1900
            If CDate(sender.text) < datLimit Then
                MsgBox("You entered the date " & sender.text & " which is way to old!", MsgBoxStyle.Critical)
                ' Dates before 1900 are cleared and focus is returned. A date older than
                ' datLowest only gets a warning and is kept.
                sender.text = ""
                sender.Focus()
                Exit Sub
            End If

            'trap dates older than today less (-Days back)
            If CDate(sender.text) < datLowest Then
                MsgBox("You entered a date (" & sender.text & ") older than " & datLowest & "!", MsgBoxStyle.Critical)
            End If

            'trap dates older than today plus (Days ahead)
            If CDate(sender.text) > datHighest Then
            End If
        Else
            ' Text that is not a date is cleared and focus returns to the same box.
            MsgBox(sender.Text & " is not a valued date!", MsgBoxStyle.Critical)
            sender.Text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes every connection the form holds; connections that are already closed are skipped.
    ''' </summary>
    Private Sub CloseConnections()

        ' Only Open and Broken connections are closed. One still connecting, executing or
        ' fetching is left as it is.
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionZ.State = ConnectionState.Open Or m_ConnectionZ.State = ConnectionState.Broken Then
            m_ConnectionZ.Close()
        End If

    End Sub


    Private Sub TxtDebtorRemarks1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
     txtNotes.Click, txtNotes1.Click
        Dim strUnderline As String
        Dim l_lngCount As Long

        ' The flag is shared by txtNotes and txtNotes1, so only the first click on either box
        ' adds a stamp, until the flag holds something other than 1.
        If m_shoRemarksDateDone = 1 Then Exit Sub

        'create the string of underscore characters
        strUnderline = ""
        For l_lngCount = 1 To 60
            strUnderline = strUnderline & "-"
        Next

        m_shoRemarksDateDone = 1
        If Trim(sender.text) > "" Then
            ' Stamp layout: the old notes, a line of 60 hyphens, then the date, one space, the
            ' time, two spaces, the user ID for p_shoDataBase and a colon.
            sender.text = Trim(sender.text) & vbCrLf & strUnderline & vbCrLf & Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":"
        End If

        ' This test runs after the append above, so it only fires when the box was empty or
        ' held only spaces.
        If Trim(sender.text) = "" Then
            sender.text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":"
        End If

        ' Trim removes any trailing spaces before exactly three are added. The caret then
        ' moves to the end so typing continues after the stamp.
        sender.text = Trim(sender.text) & Space(3)
        sender.Select(sender.Text.Length(), 0)

    End Sub

End Class
