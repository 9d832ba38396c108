Imports System.Data.OleDb
Imports System.Math

Partial Public Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form

    'These variables will be needed by all the forms. Therefore validate they are setup in LOGON
    Private m_ConnectionH As New OleDbConnection(p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionHDB1 As New OleDbConnection(p_strOnlinePathH(1))
    Private m_ConnectionHDB2 As New OleDbConnection(p_strOnlinePathH(2))
    Private m_ConnectionHDB3 As New OleDbConnection(p_strOnlinePathH(3))
    Private m_ConnectionHDB4 As New OleDbConnection(p_strOnlinePathH(4))
    Private m_ConnectionHDB5 As New OleDbConnection(p_strOnlinePathH(5))
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    'These variables should only be used in this form
    ''' <summary>
    ''' Set to 1 only while CheckBoxes_CheckedChanged is unchecking chkAllNumbers, and 0 at all
    ''' other times.
    ''' </summary>
    Private m_shoCheckChanged As Short

    Friend WithEvents rdoAllAccounts As RadioButton
    Friend WithEvents rdoResetAll As RadioButton
    Friend WithEvents rdoUnWorked As RadioButton
    Friend WithEvents txtDays As TextBox
    Friend WithEvents chkAmountLow As CheckBox
    Friend WithEvents chkAmountHigh As CheckBox
    Friend WithEvents chkState As CheckBox
    Friend WithEvents chkCreditor As CheckBox
    Friend WithEvents chkAllNumbers As CheckBox
    Friend WithEvents chkLastResults As CheckBox
    Friend WithEvents chkYear As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cmdExit As Button
    Friend WithEvents lstNameList As ListBox
    Friend WithEvents lblCreditor As Label
    Friend WithEvents txtIdNumber As TextBox
    Friend WithEvents txtYear As TextBox
    Friend WithEvents txtValueLow As TextBox
    Friend WithEvents lstLastResults As ListBox
    Friend WithEvents lblLastResults As Label
    Friend WithEvents txtValueHigh As TextBox
    Friend WithEvents txtState As TextBox
    Friend WithEvents rdoMyAccounts As RadioButton
    Friend WithEvents lstStates As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents lblCreditorHeader As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Label3 As Label
    Friend WithEvents txtDatabase As TextBox
    Friend WithEvents txtOnlineID As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lstAccounts As ListBox
    Friend WithEvents cmdResetList As Button
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents Label11 As Label
    Friend WithEvents lstDB As ListBox

    ''' <summary>
    ''' Opens m_ConnectionDB1 if it is Closed or Broken. On failure it retries silently, then asks
    ''' the user whether to keep trying or close the form.
    ''' </summary>
    Private Sub GetConnectionDB1()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        ' Static, and reset after each successful open. After ten failures in a row, any later
        ' failure goes straight to the prompt with no silent retries.
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        ' With the limit of ten, the first nine failures retry silently. The tenth one shows the
        ' prompt.
        If shoMonkey < NO_SERVER_ATTEMPTS Then
            ' Resume ReConnect starts again at both state checks, so a connection that became
            ' Broken during the failed Open is closed before the next attempt.
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        ' The cursor is set back to the default before the prompt, so the user is not shown a wait
        ' cursor while answering. It goes back to WaitCursor before the next attempt.
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            ' Control comes back here after Close, and Exit Sub returns to the caller with the
            ' connection still not open.
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionDB2()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            ' These flags are set before Me.Close so that any handler run by the close sees the
            ' new values.
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionDB3()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionDB4()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionDB5()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionH()
        'Attempt to connect to the DataBase

        On Error GoTo CantConnect
        'Open the Database
        If m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()
        If m_ConnectionH.State = ConnectionState.Closed Then m_ConnectionH.Open()
        ' The cursor is reset on success here too, because the caller may have set a wait cursor
        ' before connecting.
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

        'We can't find the drive
CantConnect:
        ' Dim here sets the count to zero only when the procedure is entered, so it counts
        ' failures within one call. Resume does not reset it, so the ten silent retries are
        ' available again on each call.
        Dim shoMonkey As Short
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            ' Plain Resume re-runs the exact statement that raised the error, either the Close or
            ' the Open. It does not go back through both state checks.
            Resume
        End If
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        ' Answering Yes returns to the silent retries only while the count stays below ten. The
        ' count keeps rising, so every later failure in this call brings the prompt back.
        If result = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your (H) database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub

    'This is the function that will receive the connection. In theory this should be the only function to call the connection.
    'This should help avoid programming errors.
    'From now on whenever you need to connect to the data base call this function
    Private Sub GetConnectionHDB1()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionHDB1.State = ConnectionState.Broken Then m_ConnectionHDB1.Close()
        If m_ConnectionHDB1.State = ConnectionState.Closed Then m_ConnectionHDB1.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' This sets p_shoSkipShutDown, not this form's m_shoSkipShutDown.
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionHDB2()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionHDB2.State = ConnectionState.Broken Then m_ConnectionHDB2.Close()
        If m_ConnectionHDB2.State = ConnectionState.Closed Then m_ConnectionHDB2.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionHDB3()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionHDB3.State = ConnectionState.Broken Then m_ConnectionHDB3.Close()
        If m_ConnectionHDB3.State = ConnectionState.Closed Then m_ConnectionHDB3.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionHDB4()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionHDB4.State = ConnectionState.Broken Then m_ConnectionHDB4.Close()
        If m_ConnectionHDB4.State = ConnectionState.Closed Then m_ConnectionHDB4.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    Private Sub GetConnectionHDB5()

        'Attempt to connect to the DataBase
        On Error GoTo CantConnect
        Static shoMonkey As Short
ReConnect:
        'Open the Database
        If m_ConnectionHDB5.State = ConnectionState.Broken Then m_ConnectionHDB5.Close()
        If m_ConnectionHDB5.State = ConnectionState.Closed Then m_ConnectionHDB5.Open()

        shoMonkey = 0
        Exit Sub

        'We can't find the drive
CantConnect:
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume ReConnect
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume ReConnect
    End Sub

    ''' <summary>
    ''' Failures here say the local database could not be reached, unlike the DB and HDB methods,
    ''' which report the online server.
    ''' </summary>
    Private Sub GetConnectionW()
        'If one exists in the local data base then it will be in all the other local data bases
        'Attempt to connect to the DataBase

        On Error GoTo CantConnect
        'Open the Database
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

        'We can't find the drive
CantConnect:
        Dim shoMonkey As Short
        shoMonkey += 1
        'The server is a pain in the butt and sometimes it goes out but if we keep hitting refresh it comes back
        'Change this number to the number of times we want to HIT retry.
        Const NO_SERVER_ATTEMPTS As Short = 10

        If shoMonkey < NO_SERVER_ATTEMPTS Then
            Resume
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Your local server is busy (W). Do you want to try to reconnect?"
        Dim strTitle As String = "Server Busy - Retry?"
        Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
        If result = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub

    'The idea is if someone has a record that has not been converted adding another field will crash the ap because
    'despite the checking in converstion forn (D6) it still did not convert all records. So I put the validation here
    'To just make sure everyone has the right fields.
    Private Sub CheckContactFields()

        Dim strNewQuery As String

        ' The SELECT is only a probe. If it throws for any reason, including a connection that
        ' still fails, the Catch treats the columns as missing and adds them.
        Try
            strNewQuery = "SELECT IDNumber FROM Contact1;"

            ' Checked before every command, because each statement may run against a connection
            ' that dropped since the last one.
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_daDataAdapter = New OleDbDataAdapter(strNewQuery, m_Connection6)
            ' Fill appends to the rows already in the table, so it is cleared first. The probe
            ' rows are never read.
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
        Catch ex As Exception
            ' IDNumber and LastPop are added as a pair. If LastPop already exists, that ALTER
            ' throws here inside the Catch and the exception leaves this method.
            strNewQuery = "ALTER TABLE Contact1 ADD COLUMN IDNumber CHAR (15);"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_command6.CommandText = strNewQuery
            m_command6.ExecuteNonQuery()

            strNewQuery = "ALTER TABLE Contact1 ADD COLUMN LastPop CHAR (10);"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_command6.CommandText = strNewQuery
            m_command6.ExecuteNonQuery()
        End Try

        Try
            strNewQuery = "SELECT WhoAssigned FROM Contact1;"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_daDataAdapter = New OleDbDataAdapter(strNewQuery, m_Connection6)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
        Catch ex As Exception
            ' A missing WhoAssigned is taken to mean that OnlineID and strDatabase are also
            ' missing. An error from any of these three ALTERs is not caught in this method.
            strNewQuery = "ALTER TABLE Contact1 ADD COLUMN WhoAssigned Char(15);"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_command6.CommandText = strNewQuery
            m_command6.ExecuteNonQuery()

            strNewQuery = "ALTER TABLE Contact1 ADD COLUMN OnlineID Char(34);"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_command6.CommandText = strNewQuery
            m_command6.ExecuteNonQuery()

            strNewQuery = "ALTER TABLE Contact1 ADD COLUMN strDatabase Char(1);"
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then GetConnection6()
            m_command6.CommandText = strNewQuery
            m_command6.ExecuteNonQuery()
        End Try
    End Sub

    Private Sub RdoAllAccounts_CheckedChanged(sender As Object, e As EventArgs) Handles rdoAllAccounts.CheckedChanged
        ' While All Accounts is selected, Reset All is disabled and the selection is moved to
        ' UnWorked. This way Reset All cannot stay selected alongside it.
        If rdoAllAccounts.Checked = True Then
            rdoResetAll.Enabled = False
            rdoUnWorked.Checked = True
        Else
            rdoResetAll.Enabled = True
        End If
    End Sub

    Private Sub TxtDays_Leave(sender As Object, e As EventArgs) Handles txtDays.Leave
        ' A blank box falls back to 7 days.
        If sender.text = "" Then
            sender.text = "7"
        End If
        ' IsNumeric also accepts values such as "3.5", "-2" and "1e3". A rejected entry keeps its
        ' text, and the focus is sent back to the box.
        If Not IsNumeric(sender.Text) Then
            MsgBox(sender.text & " is not a valid number!", MsgBoxStyle.Critical)
            txtDays.Focus()
        End If
    End Sub

    Private Sub CheckBoxes_CheckedChanged(sender As Object, e As EventArgs) Handles chkCreditor.CheckedChanged, chkState.CheckedChanged,
            chkYear.CheckedChanged, chkAmountHigh.CheckedChanged, chkAmountLow.CheckedChanged, chkLastResults.CheckedChanged
        'Changes some of the other checkboxes to the same setting as the one that was checked.
        'This works in conjunction with the ChkAllNumber change. The CheckBox will come here to turn all the numbers off and change the other numbers.
        'It will then go to the ChkAllNubmbers_CheckedChanged routine which will return the highligts.
        If chkCreditor.Checked = True Or chkState.Checked = True Or chkYear.Checked = True Or chkAmountHigh.Checked = True Or chkAmountLow.Checked = True Or chkLastResults.Checked = True Then
            ' Set to 1 before unchecking chkAllNumbers. Changing Checked raises
            ' ChkAllNumbers_CheckedChanged at once, and the flag stops that handler from clearing
            ' the box the user just ticked.
            m_shoCheckChanged = 1
            chkAllNumbers.Checked = False
        Else
            chkAllNumbers.Checked = True
        End If
        ' Reset only after the nested handler has returned, so later direct clicks on
        ' chkAllNumbers clear the other boxes again.
        m_shoCheckChanged = 0

    End Sub

    Private Sub ChkAllNumbers_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllNumbers.CheckedChanged
        'Clear any other box
        If m_shoCheckChanged = 0 Then
            ' Setting Checked to True inside its own handler raises the event again when the value
            ' changes. The second pass finds it already True and only repeats the clearing.
            chkAllNumbers.Checked = True
            chkCreditor.Checked = False
            chkState.Checked = False
            chkYear.Checked = False
            chkAmountHigh.Checked = False
            chkAmountLow.Checked = False
            chkLastResults.Checked = False
        End If
    End Sub

    'Warning this routine only works if it is the last data connection to close and the user can never open more than one connection
    Private Sub CloseConnections()
        ' Each connection is closed only when it is Open or Broken, so closed connections are left
        ' alone. m_ConnectionH and the HDB connections are not closed here.
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection6.State = ConnectionState.Open Or m_Connection6.State = ConnectionState.Broken Then m_Connection6.Close()
        If m_Connection7.State = ConnectionState.Open Or m_Connection7.State = ConnectionState.Broken Then m_Connection7.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    Private Sub CmdResetList_Click(sender As Object, e As EventArgs) Handles cmdResetList.Click
        ResetLists()
    End Sub

    ''' <summary>
    ''' Empties the accounts already put into a campaign, so a new run can take them again, and
    ''' clears the filters back to all phone numbers.
    ''' </summary>
    Private Sub ResetLists()
        lstAccounts.Items.Clear()
        lblCreditor.Text = ""
        txtIdNumber.Text = ""
        txtState.Text = ""
        txtYear.Text = ""
        txtValueLow.Text = ""
        txtValueHigh.Text = ""
        lblLastResults.Text = ""
        chkAllNumbers.Checked = True
    End Sub

    ''' <summary>
    ''' Runs once the database is chosen: names it in the title and starts from empty lists.
    ''' </summary>
    Private Sub DoOnShow()
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)
        txtDatabase.Text = Trim(CStr(p_shoDataBase))
        txtOnlineID.Text = p_strOnlineID(p_shoDataBase)
        ResetLists()
        ' Probing Contact1 sets m_shoHasDialer; the dialer buttons need a dialer.
        CheckContactFields()
        cmdPowerDialer.Enabled = m_shoHasDialer = 1
        cmdSave.Enabled = m_shoHasDialer = 1
    End Sub

    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick
        ' SelectedIndex is -1 when nothing is selected, and then the double-click does nothing.
        If sender.SelectedIndex > -1 Then
            ' The last character of the item text is read as the database number, so "DB 3" gives
            ' 3. Val returns 0 when that character is not a digit, and items with numbers above 9
            ' would keep only their last digit.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))
            Panel1.Visible = False
            ' DoEvents lets the hidden panel repaint before DoOnShow runs.
            Application.DoEvents()
            DoOnShow()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmPhoneDialer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution()
        Application.DoEvents()
        ' As on the collection screen: the databases with an online ID and dialer permission, each
        ' number pushed out of sight at the end of its name.
        For shoCount As Short = 1 To 5
            If p_strOnlineID(shoCount) > "" And p_shoPhoneDialerGen(shoCount) = 1 Then
                lstDB.Items.Add(p_strOnlineName(shoCount) & Space(200) & Trim(shoCount))
            End If
        Next shoCount
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            m_shoCancel = 1
            Me.Close()
        End If
    End Sub

    Private Sub FrmPhoneDialer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized
        Application.DoEvents()
        For shoCount As Short = 1 To 5
            m_shoUseLO(shoCount) = p_shoUseLO(shoCount)
        Next shoCount
        ' With several databases the user picks one on Panel1 (LstDB_DoubleClick runs DoOnShow).
        If lstDB.Items.Count > 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
        Else
            p_shoDataBase = Val(Strings.Right(lstDB.Items(0), 1))
            DoOnShow()
        End If
    End Sub

    Private Sub CmdPowerDialer_Click(sender As Object, e As EventArgs) Handles cmdPowerDialer.Click
        m_shoPowerDialer = 1
        PopulateContact1DB()
    End Sub

    Private Sub CmdManualDialer_Click(sender As Object, e As EventArgs) Handles cmdManualDialer.Click
        m_shoPowerDialer = 0
        PopulateContact1DB()
    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        SaveCampaign()
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A manual list (m_shoWhereToGo = 1) opens the account screen on it, as the collection
    ''' screen does; otherwise the menu comes back.
    ''' </summary>
    Private Sub FrmPhoneDialer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CloseConnections()
        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If
        p_strFromScreen = "phonedialer"
        If m_shoWhereToGo = 1 And m_shoSkipShutDown = 0 Then
            FrmAccount.Show()
        Else
            FrmMenu.Show()
        End If
    End Sub

End Class
