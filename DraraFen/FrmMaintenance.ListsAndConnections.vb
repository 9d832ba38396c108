' Handles the maintenance form's exit, navigation and database-connection plumbing, passing data
' through shared fields rather than return values. Closing by button saves the user's to-do and
' view settings when chkDefault is visible, and logs an exit row when p_shoMaster is 0. Each write
' places SQL in m_strSQL and then calls WriteOnline. Double-clicking a result list decodes the
' chosen entry into p_shoDataBase and p_strFindIDNumber and sets m_shoWhereToGo before closing.
' OnlineSQL rewrites bare TRUE/FALSE tokens in m_strSQL as quoted strings. The GetConnection
' routines each open one connection, retrying quietly before asking the user, and CloseConnections
' shuts all seven down.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmMaintenance
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the user's settings row and an exit history row, then closes the form with
    ''' m_shoWhereToGo = 1 so that code reading it on closing knows the Close button was used.
    ''' </summary>
    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim l_strSQL As String
        ' Starts at "7" so that when all three view boxes are unchecked none of the If tests match
        ' and the user is saved as seeing everything, matching what CmdReset_Click does for the
        ' same case.
        Dim l_strRecoveredID As String = "7"
        Dim l_datTemp As Date

        Dim l_datIn As Date
        Dim l_datDeleteDate As Date

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor


		' The settings row is written only while chkDefault is shown; otherwise neither the
		' database nor the in-memory p_shoToDoDefault and p_strSeeType arrays change.
		If chkDefault.Visible Then
			If chkAdmin.Checked = True Then
				p_shoToDoDefault(p_shoDataBase, 1) = 1
			Else
				p_shoToDoDefault(p_shoDataBase, 1) = 0
			End If
			
            ' The Boolean is concatenated in VB's string form for a Boolean rather than as a
            ' quoted or numeric literal.
            l_strSQL = "UPDATE Users SET ToDoDefault = " & (chkAdmin.Checked)
            ' Each of the seven checked/unchecked combinations maps to one code. For example,
            ' judgments and solicitations checked with collections unchecked matches only this
            ' third test, giving "3".
            If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = False And chkSeeSolicitations.Checked = False Then
                l_strRecoveredID = "1" 'Default
            End If
            If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = True And chkSeeSolicitations.Checked = False Then
                l_strRecoveredID = "2" 'Clients with Accounts
            End If
            If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = False And chkSeeSolicitations.Checked = True Then
                l_strRecoveredID = "3" 'Clients with Solicitations
            End If
            If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = True And chkSeeSolicitations.Checked = False Then
                l_strRecoveredID = "4" 'Accounts
            End If
            If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = True And chkSeeSolicitations.Checked = True Then
                l_strRecoveredID = "5" 'Accounts and Solicitations
            End If
            If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False And chkSeeSolicitations.Checked = True Then
                l_strRecoveredID = "6" 'Solicitations
            End If
            If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = True And chkSeeSolicitations.Checked = True Then
                l_strRecoveredID = "7"  'everything
            End If
            l_strSQL = l_strSQL & ", SeeType = '" & l_strRecoveredID & "'"
            ' Caches the code in memory so the running session agrees with the row just written,
            ' without reading it back.
            p_strSeeType(p_shoDataBase, 1) = l_strRecoveredID
            ' The stamp is UTC, converted to text by VB's default Date-to-String conversion and
            ' then quoted.
            l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' Single quotes in the user and online IDs are doubled so that a name such as O'Neil
            ' stays inside its SQL string literal.
            l_strSQL = l_strSQL & " WHERE UserName = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            ' Records the current source line for WriteOnline's error reporting; GetFileLineNumber
            ' returns 0 when no debug symbols are available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            ' WriteOnline takes no arguments, so m_strSQL and m_strErrorLine must both be assigned
            ' before this call.
            Call WriteOnline()
		End If

		If p_shoMaster = 0 Then
            ' DateIn starts as UTC and gets one hour added when local time is in daylight saving.
            ' For example, 14:00 UTC during summer time is stored as 15:00.
            l_datIn = Now.ToUniversalTime

            l_datTemp = Now
            If l_datTemp.IsDaylightSavingTime = True Then
                l_datIn = DateAdd(DateInterval.Hour, 1, l_datIn)
            Else
                l_datIn = DateAdd(DateInterval.Hour, 0, l_datIn)
            End If

            ' DeleteDate is DateIn plus p_shoDeleteDays days, so with 30 the row's DeleteDate
            ' falls exactly 30 days after its DateIn.
            l_datDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, l_datIn)
            l_strSQL = "INSERT INTO DBHistory (AccountNumber,"
            l_strSQL = l_strSQL & " UserName, DateIn, DeleteDate, OnlineID"
            l_strSQL = l_strSQL & ") VALUES ("
            ' A fixed marker text goes in the AccountNumber column so this row records the exit
            ' from this screen rather than an account.
            l_strSQL = l_strSQL & "'*** Maintenance Screen - Out'"
            l_strSQL = l_strSQL & ", '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & ", '" & l_datIn & "'"
            l_strSQL = l_strSQL & ", '" & l_datDeleteDate & "'"
            l_strSQL = l_strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
			l_strSQL = l_strSQL & ");"

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            Call WriteOnline()
		End If
		' Clears the flag before closing so that other code no longer treats the maintenance
		' screen as open.
		p_shoMaintenanceScreenIn = 0
		
        m_shoWhereToGo = 1
        Me.Close()
		
	End Sub


    ''' <summary>
    ''' Opens the double-clicked entry by working out a destination code, a database number and an
    ''' ID, then closing the form. Sender is used late-bound, which Option Strict Off allows.
    ''' </summary>
    Private Sub ListBoxes_DoubleClick(ByVal Sender As Object, ByVal e As System.EventArgs) Handles lstSearch_02.DoubleClick, lstSearch_03.DoubleClick, lstSearch_04.DoubleClick, lstSearch_05.DoubleClick, lstSearch_06.DoubleClick, lstSearch_07.DoubleClick, lstSearch_08.DoubleClick, lstSearch_09.DoubleClick, lstSearch_10.DoubleClick, lstSearch_11.DoubleClick, lstSearch_12.DoubleClick, lstSearch_15.DoubleClick, lstSearch_14.DoubleClick, lstSearch_13.DoubleClick, lstSearch_01.DoubleClick, lstEnlarge.DoubleClick, lstSearch_16.DoubleClick
        If Sender.SelectedIndex > -1 Then
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            p_shoWIPSelected = 0
            Dim l_strFindAcct As String
            l_strFindAcct = Sender.Text
            ' Defaults the destination to 3; any matching list whose m_shoIsDebtor entry is 1
            ' raises it to 2.
            m_shoWhereToGo = 3

            ' Matches by comparing text, so every search list whose current Text equals the chosen
            ' text is checked, and any one of them flagged as debtor sets 2. A match on any search
            ' list also clears m_shoEnlarge.
            If lstSearch_01.Text = l_strFindAcct Then
                If m_shoIsDebtor(1) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_02.Text = l_strFindAcct Then
                If m_shoIsDebtor(2) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_03.Text = l_strFindAcct Then
                If m_shoIsDebtor(3) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_04.Text = l_strFindAcct Then
                If m_shoIsDebtor(4) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_05.Text = l_strFindAcct Then
                If m_shoIsDebtor(5) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_06.Text = l_strFindAcct Then
                If m_shoIsDebtor(6) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_07.Text = l_strFindAcct Then
                If m_shoIsDebtor(7) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_08.Text = l_strFindAcct Then
                If m_shoIsDebtor(8) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_09.Text = l_strFindAcct Then
                If m_shoIsDebtor(9) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_10.Text = l_strFindAcct Then
                If m_shoIsDebtor(10) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_11.Text = l_strFindAcct Then
                If m_shoIsDebtor(11) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_12.Text = l_strFindAcct Then
                If m_shoIsDebtor(12) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_13.Text = l_strFindAcct Then
                If m_shoIsDebtor(13) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_14.Text = l_strFindAcct Then
                If m_shoIsDebtor(14) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_15.Text = l_strFindAcct Then
                If m_shoIsDebtor(15) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            If lstSearch_16.Text = l_strFindAcct Then
                If m_shoIsDebtor(16) = 1 Then
                    m_shoWhereToGo = 2
                End If
                m_shoEnlarge = 0
            End If
            ' m_shoEnlarge keeps a nonzero value only when the click came from lstEnlarge and no
            ' search list showed the same text; its m_shoIsDebtor entry then decides the
            ' destination.
            If m_shoEnlarge > 0 And m_shoIsDebtor(m_shoEnlarge) = 1 Then
                m_shoWhereToGo = 2
            End If

            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

            ' The database number is the last character of the entry, so text ending in "3"
            ' selects database 3; Val gives 0 for a non-digit.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(l_strFindAcct, 1))


            Dim l_strTemp As String
            ' Drops the last six characters; the entry must be at least six characters long,
            ' because VB.Left raises an error on a negative length.
            l_strTemp = VB.Left(l_strFindAcct, Len(l_strFindAcct) - 6)
            l_strTemp = VB.Right(l_strTemp, InStr(l_strTemp, "####"))
            ' Each pass removes everything up to and including the first "#", so the loop leaves
            ' the text after the last "#". For example, "ab#cd#ef" becomes "cd#ef", then "ef".
            ' Because a Do...Loop Until runs once even when no "#" is present, it then removes
            ' nothing.
            Do
                l_strTemp = VB.Right(l_strTemp, Len(l_strTemp) - (InStr(l_strTemp, "#")))
            Loop Until InStr(l_strTemp, "#") = 0
            ' Cuts from the full entry the tail field just isolated plus ten more characters, so
            ' the last "#"-separated field left is the ID.
            l_strFindAcct = VB.Left(l_strFindAcct, Len(l_strFindAcct) - Len(l_strTemp) - 10)
            ' Uses the same strip-to-last-"#" loop as above, trimming spaces each pass, so the
            ' result is the trimmed field after the final "#".
            Do
                l_strFindAcct = Trim(VB.Right(l_strFindAcct, Len(l_strFindAcct) - InStr(l_strFindAcct, "#")))

            Loop Until InStr(l_strFindAcct, "#") = 0
            p_strFindIDNumber = l_strFindAcct
            Call Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Restores the default cursor and the default back colour when the pointer leaves any of these
    ''' buttons.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdClose.MouseLeave, cmdReset.MouseLeave, cmdEnlarge1.MouseLeave, cmdEnlarge2.MouseLeave, cmdEnlarge3.MouseLeave, cmdEnlarge6.MouseLeave, cmdEnlarge14.MouseLeave, cmdEnlarge7.MouseLeave, cmdEnlarge8.MouseLeave, cmdEnlarge15.MouseLeave, cmdEnlarge13.MouseLeave, cmdEnlarge12.MouseLeave, cmdEnlarge11.MouseLeave, cmdEnlarge10.MouseLeave, cmdEnlarge9.MouseLeave, cmdEnlarge4.MouseLeave, cmdEnlarge5.MouseLeave, cmdPopQuickCollect.MouseLeave, cmdNotEnlarged.MouseLeave
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    ''' <summary>
    ''' Shows a hand cursor and the hover colour while the pointer moves over a button; the pair
    ''' with MouseLeave gives the hover highlight.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdClose.MouseMove, cmdReset.MouseMove, cmdEnlarge1.MouseMove, cmdEnlarge2.MouseMove, cmdEnlarge3.MouseMove, cmdEnlarge6.MouseMove, cmdEnlarge14.MouseMove, cmdEnlarge7.MouseMove, cmdEnlarge8.MouseMove, cmdEnlarge15.MouseMove, cmdEnlarge13.MouseMove, cmdEnlarge12.MouseMove, cmdEnlarge11.MouseMove, cmdEnlarge10.MouseMove, cmdEnlarge9.MouseMove, cmdEnlarge4.MouseMove, cmdEnlarge5.MouseMove, cmdPopQuickCollect.MouseMove, cmdNotEnlarged.MouseMove
		Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
		
	End Sub

	''' <summary>
	''' Rewrites bare TRUE and FALSE tokens in m_strSQL as quoted strings in place, leaving other
	''' text alone.
	''' </summary>
	Private Sub OnlineSQL()
		
		Dim l_lngFoundCharacters As Long
		
		' Leaves the SQL unchanged when p_shoUseLocalOnline is 1 for the database selected by
		' m_shoUseDatabase.
		If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
			Exit Sub
		End If
		
		'We won't worry about wildcards
		
		Do 
			' The code treats the result as the 1-based start of a match outside quotes, with 0
			' meaning none, and each loop runs until no match remains.
			l_lngFoundCharacters = FindOutsideQuotes(m_strSQL, "= TRUE")
			If l_lngFoundCharacters > 0 Then
				' Splices around the match. For "UPDATE T SET A = TRUE" (21 characters) the match
				' starts at 16, so Left keeps 15 characters, "= 'TRUE'" is appended, and Right
				' keeps 21 - 16 - 5 = 0 characters.
				m_strSQL = VB.Left(m_strSQL, l_lngFoundCharacters - 1) & "= 'TRUE'" & VB.Right(m_strSQL, Len(m_strSQL) - l_lngFoundCharacters - 5)
			End If
		Loop Until l_lngFoundCharacters = 0
		
		Do 
			l_lngFoundCharacters = FindOutsideQuotes(m_strSQL, ", TRUE")
			If l_lngFoundCharacters > 0 Then
				m_strSQL = VB.Left(m_strSQL, l_lngFoundCharacters - 1) & ", 'TRUE'" & VB.Right(m_strSQL, Len(m_strSQL) - l_lngFoundCharacters - 5)
			End If
		Loop Until l_lngFoundCharacters = 0
		
		' The FALSE patterns are one character longer than the TRUE ones, so the tail subtraction
		' grows to 6, and to 7 for "<> FALSE".
		Do 
			l_lngFoundCharacters = FindOutsideQuotes(m_strSQL, "= FALSE")
			If l_lngFoundCharacters > 0 Then
				m_strSQL = VB.Left(m_strSQL, l_lngFoundCharacters - 1) & "= 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - l_lngFoundCharacters - 6)
			End If
		Loop Until l_lngFoundCharacters = 0
		
		Do 
			l_lngFoundCharacters = FindOutsideQuotes(m_strSQL, ", FALSE")
			If l_lngFoundCharacters > 0 Then
				m_strSQL = VB.Left(m_strSQL, l_lngFoundCharacters - 1) & ", 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - l_lngFoundCharacters - 6)
			End If
		Loop Until l_lngFoundCharacters = 0
		
		' Only "<>" is handled for FALSE; no "<> TRUE" loop exists, so that form is passed through
		' unchanged.
		Do 
			l_lngFoundCharacters = FindOutsideQuotes(m_strSQL, "<> FALSE")
			If l_lngFoundCharacters > 0 Then
				m_strSQL = VB.Left(m_strSQL, l_lngFoundCharacters - 1) & "<> 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - l_lngFoundCharacters - 7)
			End If
		Loop Until l_lngFoundCharacters = 0
		
		
	End Sub

    ''' <summary>
    ''' Opens m_Connection if it is not already open. It retries silently, then asks the user
    ''' whether to keep trying or to close the form.
    ''' </summary>
    Private Sub GetConnection()
        '*********************************************
        'PURPOSE: Establishes connection to local database
        'PARAMETERS: None
        'RETURNS: Nothing
        '*******************************************************

        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        Dim l_Button As MsgBoxResult

        On Error GoTo Err_Trap

        ' A Broken connection is closed first so that the Open below starts from the Closed state;
        ' states such as Open or Connecting are left alone.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Trap:
        ' Resume re-runs the statement that failed, so the first nine errors are retried at once.
        ' From the tenth on, l_intI stays at 10 or more, and after a Yes each later error prompts
        ' immediately.
        l_intI = l_intI + 1
        If l_intI < 10 Then Resume

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Your local server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        ' On No, m_shoWhereToGo is set to 0 and Close is requested; control then returns to the
        ' caller without the connection open.
        If l_Button = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Closes each of the seven connections that is Open or Broken; connections in any other state
    ''' are not touched.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the lists while the reset button, GroupBox3 and lstWhoAssigned are disabled, so
    ''' they cannot fire again mid-load.
    ''' </summary>
    Private Sub CmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        'this tops off the spinning wheel so the timer cannot get at it
        m_shoPopDone = 0

        cmdReset.Enabled = False
        GroupBox3.Enabled = False
        lstWhoAssigned.Enabled = False

        ' With no view box checked, all three are turned on so that PopulateLists has something to
        ' show, the same result as the "7" fallback in CmdClose_Click.
        If chkSeeCollections.Checked = False And chkSeeJudgments.Checked = False And chkSeeSolicitations.Checked = False Then
            chkSeeCollections.Checked = True
            chkSeeJudgments.Checked = True
            chkSeeSolicitations.Checked = True
        End If

        Call PopulateLists()

        cmdReset.Enabled = True
        GroupBox3.Enabled = True
        lstWhoAssigned.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens m_ConnectionDB1 using the same quiet-retry-then-prompt scheme as GetConnection, with
    ''' the online-server wording in its messages.
    ''' </summary>
    Private Sub GetConnectionDB1()

        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        On Error GoTo Err_Trap

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If


        Exit Sub

Err_Trap:

        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Online server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult

        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same retry-then-prompt opening as GetConnectionDB1, applied to m_ConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String

        On Error GoTo Err_Trap

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        Exit Sub

Err_Trap:

        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Online server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same retry-then-prompt opening as GetConnectionDB1, applied to m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()

        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        On Error GoTo Err_Trap

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If


        Exit Sub

Err_Trap:

        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Online server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same retry-then-prompt opening as GetConnectionDB1, applied to m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()

        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        On Error GoTo Err_Trap

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If


        Exit Sub

Err_Trap:

        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Online server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same retry-then-prompt opening as GetConnectionDB1, applied to m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()

        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        On Error GoTo Err_Trap

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If


        Exit Sub

Err_Trap:

        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Online server is busy. Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Opens m_ConnectionW with the local-database wording of GetConnection, and also resets the
    ''' cursor on success.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim l_intI As Short
        Dim l_strTemp As String
        Dim l_strTitle As String
        On Error GoTo Err_Trap

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

Err_Trap:
        l_intI = l_intI + 1
        If l_intI < 10 Then
            Resume
        End If

        'too busy? ODBC client adapter driver "connection setting" is 5 seconds
        Cursor.Current = Cursors.Default
        l_strTemp = "Your local server is busy (W). Do you want to try to reconnect?"
        l_strTitle = "Server Busy - Retry?"
        Dim l_Button As MsgBoxResult
        l_Button = MsgBox(l_strTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, l_strTitle)
        If l_Button = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical, Nothing)
            m_shoWhereToGo = 0
            Call Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
        'this is only for the Maintenance screen
        If sender.SelectedIndex > -1 Then
            ' Takes the database number from the last character of the chosen item, as the search
            ' lists do.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(sender.Text, 1))
            Panel1.Visible = False
            ' Lets the hidden panel repaint away before DoOnShow runs its work on the UI thread.
            Application.DoEvents()
            Call DoOnShow()
        End If
    End Sub

End Class
