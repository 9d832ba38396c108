' Opens and reopens the form's many OleDb connections, and fills the login list from one online
' connection. Each GetConnection routine follows one pattern: close a Broken connection, open it
' if Closed, and on error use Resume to retry the failing statement a fixed number of times before
' asking the user or giving up. The local routines close the form when the user declines.
' PopulateList reads rows through m_Connection4 into the shared m_recSelect1 table and writes
' "name, spaces, #id" entries, which LstMain_DoubleClick later splits back apart. OnlineSQL
' rewrites the shared m_strSQL text in place, so it has to run after m_strSQL is built and before
' it is executed.
Imports System.Data.OleDb
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds LstMain from the RPSUsers rows whose OnlineID equals their CompanyID, one entry per
    ''' row. The list is cleared first, so if the online connection cannot be opened the method
    ''' returns with the list empty and the cursor restored.
    ''' </summary>
    Private Sub PopulateList()
        Dim lngCount As Long
        Dim strName As String
        Dim strOnlineID As String
        Dim strSQL As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        LstMain.Items.Clear()

        strSQL = "SELECT CompanyContact, OnlineID FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID = CompanyID;"

        ' CheckInternet4 runs before the state test. A connection that is Closed or Broken then
        ' goes through GetConnection4, which retries and may prompt the user.
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
            ' If the connection is still not open here, the retries and the prompt did not
            ' succeed, so the fill is skipped.
            If m_Connection4.State <> ConnectionState.Open Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        ' Fill appends to a table that already has rows, so the table is cleared first; otherwise
        ' rows from an earlier call would appear in the list again.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        If m_recSelect1.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect1.Rows.Count - 1 Step 1
                strOnlineID = Trim(m_recSelect1.Rows(lngCount).Item("OnlineID").ToString)
                strName = Trim(m_recSelect1.Rows(lngCount).Item("CompanyContact").ToString)
                ' Each entry is the trimmed contact, ten spaces, "#" and the trimmed ID. For
                ' example, contact "North Office" with ID "123" gives "North Office
                ' #123". The double-click handler relies on the "#" to split the entry.
                LstMain.Items.Add(strName & Space(10) & "#" & strOnlineID)
            Next lngCount
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Moves the chosen list entry into the login fields. The part after the "#" becomes the master
    ''' ID and the part before it becomes the company label. The user name and password are then
    ''' reset for entry.
    ''' </summary>
    Private Sub LstMain_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstMain.DoubleClick

        Dim strName As String
        Dim strOnlineID As String

        ' A SelectedIndex of -1 means the double-click landed on no item, so nothing is copied.
        If LstMain.SelectedIndex = -1 Then Exit Sub

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        strOnlineID = LstMain.Text
        ' Each pass drops everything up to and including the first "#", so the loop ends with only
        ' the text after the last "#". For "North Office          #123", one pass leaves "123".
        Do While InStr(strOnlineID, "#") <> 0
            strOnlineID = Strings.Right(strOnlineID, Len(strOnlineID) - InStr(strOnlineID, "#"))
        Loop
        ' The name length is the full length minus the ID and one for the "#": 26 - 3 - 1 = 22
        ' characters. That is "North Office" plus the ten padding spaces, which Trim then removes.
        strName = Strings.Left(LstMain.Text, Len(LstMain.Text) - Len(strOnlineID) - 1)
        Me.txtMasterID.Text = Trim(strOnlineID)
        Me.LblCompany5.Text = Trim(strName)
        ' The user name is preset to this fixed value and the password is cleared, so only the
        ' password needs typing after a pick.
        Me.TxtUserName5.Text = "RPS-B"
        Me.TxtPassword5.Text = ""
        Me.TxtUserName5.Enabled = True
        Me.TxtPassword5.Enabled = True
        ' Because the selection is cleared, the same entry has to be double-clicked again to
        ' reapply it.
        LstMain.SelectedIndex = -1

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens the user manual page with the system's default handler through Process.Start. Any
    ''' failure is reported in a message box instead of being thrown.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            LinkLabel1.LinkVisited = True
            Process.Start("http://www.manualsite.example/usermanual.html")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the main local database connection. Its connection string is rebuilt from the shared
    ''' prefix, path and password each time the connection has to be opened.
    ''' </summary>
    Private Sub GetConnection()

        Dim lngCount As Short
        Dim strMessage As String

        ' With this handler active, any error below jumps to Failed_Server. Resume there re-runs
        ' the exact statement that failed, so a retry repeats only the Close or Open, not the
        ' whole method.
        On Error GoTo Failed_Server

        ' Close moves a Broken connection to Closed, which lets the next test reopen it in the
        ' same call.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.ConnectionString = (p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
            m_Connection.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

Failed_Server:

        ' lngCount is local and starts at 0, so the first nine failures are retried silently: ten
        ' attempts in all before the user is asked. It is not reset when the user chooses to
        ' retry, so after a Yes the next failure goes straight back to the prompt.
        lngCount = lngCount + 1

        If lngCount < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Your local server (DraraFenData.mdb) is busy or there is a problem with the database. Do you want to try to reconnect?"
        ' Answering No shows a final message, sets m_shoWhereToGo to 0 and m_shoSkipShutDown to 1,
        ' and closes the form. Answering Yes restores the wait cursor and retries the failed
        ' statement once more.
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your local database (local main). " & "DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Follows the same retry pattern as GetConnection, but opens m_Connection3 with whatever
    ''' connection string it already holds and never sets one here.
    ''' </summary>
    Private Sub GetConnection3()


        Dim lngCount As Short
        Dim strMessage As String

        On Error GoTo Failed_Server

        If m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If
        If m_Connection3.State = ConnectionState.Closed Then
            m_Connection3.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your local database (local 3). " & "DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Opens the online connection used by PopulateList. Unlike the local routines, it allows only
    ''' two silent attempts. A Yes at the prompt starts a fresh round with the count reset and the
    ''' connection string reloaded.
    ''' </summary>
    Private Sub GetConnection4()

        Dim lngCount As Short
        Dim strMessage As String

        ' The wait cursor is set here and again in the handler because each Resume loop may take
        ' time. Both the success exit and the No branch put the default cursor back.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Failed_Server

        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        lngCount = lngCount + 1

        ' lngCount < 2 allows one silent retry, so two attempts fail before the user is asked.
        If lngCount < 2 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        ' A No closes the form after setting the same two flags as the local routines.
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You need an internet connection to run DraraFen (online 4)!", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Resetting lngCount gives the retry another two silent attempts. The Open or Broken
            ' connection is closed first because ConnectionString can only be changed on a closed
            ' connection. The Resume then re-runs the failed statement with p_strOnlinePath4 in
            ' place.
            lngCount = 0
            If m_Connection4.State = ConnectionState.Broken Then
                m_Connection4.Close()
            End If
            If m_Connection4.State = ConnectionState.Open Then
                m_Connection4.Close()
            End If
            m_Connection4.ConnectionString = p_strOnlinePath4
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Opens m_Connection7 with its existing connection string. After eight silent attempts, it
    ''' shows no retry prompt: it tells the user the database could not be located and closes the
    ''' form.
    ''' </summary>
    Private Sub GetConnection7()


        Dim lngCount As Short
        Dim strMessage As String
        Dim strMessage2 As String

        strMessage2 = "For further help, contact support:" & vbCr & vbCr
        strMessage2 = strMessage2 & "support@helpdesk.example" & vbCr
        strMessage2 = strMessage2 & "(555) 010-0147"

        On Error GoTo Failed_Server

        If m_Connection7.State = ConnectionState.Broken Then
            m_Connection7.Close()
        End If
        If m_Connection7.State = ConnectionState.Closed Then
            m_Connection7.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        ' lngCount < 8 means seven silent retries, eight attempts in all.
        If lngCount < 8 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Unable to locate the Contact1.mdb database.   This database must be"
        strMessage = strMessage & " located at C:\DraraFen\Contact1.mdb in order for"
        strMessage = strMessage & " DraraFen to run!   Make sure that the Contact1.mdb"
        strMessage = strMessage & " database is in the correct location and"
        strMessage = strMessage & " restart the program.   DraraFen will now close."
        strMessage = strMessage & vbCr & vbCr & strMessage2
        MsgBox(strMessage, vbCritical)

        ' Unlike the other local routines, this path closes the form without setting
        ' m_shoWhereToGo or m_shoSkipShutDown.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Works the same way as GetConnection7 but for m_Connection7A, with the same eight attempts
    ''' and the same close on failure.
    ''' </summary>
    Private Sub GetConnection7A()


        Dim lngCount As Short
        Dim strMessage As String
        Dim strMessage2 As String

        strMessage2 = "For further help, contact support:" & vbCr & vbCr
        strMessage2 = strMessage2 & "support@helpdesk.example" & vbCr
        strMessage2 = strMessage2 & "(555) 010-0147"

        On Error GoTo Failed_Server

        If m_Connection7A.State = ConnectionState.Broken Then
            m_Connection7A.Close()
        End If
        If m_Connection7A.State = ConnectionState.Closed Then
            m_Connection7A.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 8 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Unable to locate the Contact2.mdb database.   This database must be"
        strMessage = strMessage & " located at C:\DraraFen\Contact2.mdb in order for"
        strMessage = strMessage & " DraraFen to run!   Make sure that the Contact2.mdb"
        strMessage = strMessage & " database is in the correct location and"
        strMessage = strMessage & " restart the program.   DraraFen will now close."
        strMessage = strMessage & vbCr & vbCr & strMessage2
        MsgBox(strMessage, vbCritical)

        Me.Close()

    End Sub


    ''' <summary>
    ''' Opens the first of five per-database online connections. Its connection string comes from
    ''' slot 1 of p_strOnlinePathDB, which pairs with slot 1 of p_strOnlineName used in the message.
    ''' Three attempts run before the user is asked.
    ''' </summary>
    Private Sub GetConnectionDB1()


        Dim lngCount As Short
        Dim strMessage As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Failed_Server

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB(1)
            m_ConnectionDB1.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        ' lngCount < 3 gives two silent retries, three attempts in all.
        If lngCount < 3 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        ' A No here does not close the form. The method reports the database name and
        ' m_strErrorLine, then returns with the connection still not open, so callers have to
        ' check its State themselves.
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You are having a problem connecting to: " & p_strOnlineName(1) & " (online db1)! " & "(line " & m_strErrorLine & ")", vbCritical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as GetConnectionDB1, using slot 2 of the path and name arrays.
    ''' </summary>
    Private Sub GetConnectionDB2()


        Dim lngCount As Short
        Dim strMessage As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' This Broken check runs before On Error is set. An error from this Close is therefore not
        ' retried here and passes to the caller, unlike in the other routines.
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        On Error GoTo Failed_Server

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB(2)
            m_ConnectionDB2.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 3 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You are having a problem connecting to: " & p_strOnlineName(2) & " (online db2)! " & "(line " & m_strErrorLine & ")", vbCritical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as GetConnectionDB1, using slot 3 of the path and name arrays.
    ''' </summary>
    Private Sub GetConnectionDB3()


        Dim lngCount As Short
        Dim strMessage As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Failed_Server

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB(3)
            m_ConnectionDB3.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 3 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You are having a problem connecting to: " & p_strOnlineName(3) & " (online db3)! " & "(line " & m_strErrorLine & ")", vbCritical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as GetConnectionDB1, using slot 4 of the path and name arrays.
    ''' </summary>
    Private Sub GetConnectionDB4()


        Dim lngCount As Short
        Dim strMessage As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Failed_Server

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB(4)
            m_ConnectionDB4.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 3 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You are having a problem connecting to: " & p_strOnlineName(4) & " (online db4)! " & "(line " & m_strErrorLine & ")", vbCritical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as GetConnectionDB1, using slot 5 of the path and name arrays.
    ''' </summary>
    Private Sub GetConnectionDB5()


        Dim lngCount As Short
        Dim strMessage As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Failed_Server

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB(5)
            m_ConnectionDB5.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 3 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You are having a problem connecting to: " & p_strOnlineName(5) & " (online db5)! " & "(line " & m_strErrorLine & ")", vbCritical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Follows the same pattern as GetConnection, but joins p_strConnectionString,
    ''' p_strDraraFenPathH and p_strMainPassword into the connection string. It makes ten attempts,
    ''' then shows the prompt that closes the form on No.
    ''' </summary>
    Private Sub GetConnectionH()

        Dim lngCount As Short
        Dim strMessage As String

        On Error GoTo Failed_Server

        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.ConnectionString = (p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
            m_ConnectionH.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Your local server (DraraFenH.mdb) is busy or there is a problem with the database. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your history database (local history). " & "DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as GetConnection3 for m_ConnectionM: existing connection string, ten
    ''' attempts, then a prompt whose No closes the form.
    ''' </summary>
    Private Sub GetConnectionM()

        Dim lngCount As Short
        Dim strMessage As String

        On Error GoTo Failed_Server

        If m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If
        If m_ConnectionM.State = ConnectionState.Closed Then
            m_ConnectionM.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Your local server (DraraFenM.mdb) is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your local database (local M). " & "DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as GetConnection3 for m_ConnectionW: existing connection string, ten
    ''' attempts, then a prompt whose No closes the form.
    ''' </summary>
    Private Sub GetConnectionW()

        Dim lngCount As Short
        Dim strMessage As String

        On Error GoTo Failed_Server

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

Failed_Server:

        lngCount = lngCount + 1

        If lngCount < 10 Then
            Resume
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        strMessage = "Your local server (DraraFenW.mdb) is busy. Do you want to try to reconnect?"
        If MsgBox(strMessage, vbCritical + vbYesNo, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your local database (local W). " & "DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Turns bare TRUE and FALSE after "= ", ", " and "&lt;&gt; " in m_strSQL into the quoted
    ''' literals 'TRUE' and 'FALSE'. The loops treat FindOutsideQuotes as returning a 1-based
    ''' position, or 0 when there is no match.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngCount As Long

        ' When p_shoUseLocalOnline flags the selected database with 1, m_strSQL is left unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Change TRUE/FALSE to 'TRUE'/'FALSE' since string is searched (not field name)
        Do
            ' Each pass replaces one match, and the loop repeats until none remains. The
            ' replacement has a quote after the space, so it never matches the pattern again and
            ' the loop ends.
            lngCount = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngCount > 0 Then
                ' Right keeps what follows the six-character pattern: Len - position - 5
                ' characters. For "WHERE A = TRUE" (14 characters), the match is at 9, Left keeps
                ' 8 characters and Right keeps 14 - 9 - 5 = 0, giving "WHERE A = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngCount - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngCount - 5)
            End If
        Loop While lngCount <> 0

        Do
            lngCount = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngCount > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCount - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngCount - 5)
            End If
        Loop While lngCount <> 0

        Do
            lngCount = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngCount > 0 Then
                ' "= FALSE" is seven characters, so one more character is cut from the tail: Len -
                ' position - 6.
                m_strSQL = Strings.Left(m_strSQL, lngCount - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngCount - 6)
            End If
        Loop While lngCount <> 0

        Do
            lngCount = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngCount > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCount - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngCount - 6)
            End If
        Loop While lngCount <> 0

        Do
            ' Only the not-equal form of FALSE is rewritten; there is no pass for "<> TRUE".
            lngCount = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngCount > 0 Then
                ' "<> FALSE" is eight characters, so the tail length is Len - position - 7.
                m_strSQL = Strings.Left(m_strSQL, lngCount - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngCount - 7)
            End If
        Loop While lngCount <> 0
    End Sub


End Class
