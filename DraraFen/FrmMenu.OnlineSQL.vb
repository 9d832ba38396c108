' Rewrites Boolean literals in the pending SQL text into quoted strings before it is sent online,
' keeps a set of OleDb connections open or closed, and routes the main menu's buttons and account
' lists to other forms. Most button handlers close this form's connections, show the target form
' and then close the menu unless the shared flag p_shoDontCloseMain became nonzero while the form
' was shown. Each GetConnection routine retries opening one connection through an On Error handler
' and asks the user before giving up. Choosing an account runs from a list click through NewClick
' to NewPoolClick, which uses m_shoNewCase to pick NewCaseNumber, FindNumber or ChangeNumber.
Imports System.Data.OleDb

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Edits m_strSQL in place and returns without changes when the p_shoUseLocalOnline entry for
    ''' m_shoUseDatabase is 1. None of the replacement texts contains any of the six search
    ''' patterns, so each loop ends and the loops could run in any order.
    ''' </summary>
    Private Sub OnlineSQL()

        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each pass replaces one match found by FindOutsideQuotes, and the loop stops when it
        ' returns 0. The slicing treats k as a 1-based position, which is what Left and Right
        ' need.
        Dim k As Long
        Do
            k = FindOutsideQuotes(m_strSQL, "= TRUE")
            If k > 0 Then
                ' The Right count is Len - k - 5, which equals Len - (k - 1) - 6, the text after
                ' the six-character pattern. For "WHERE a = TRUE" (length 14) k is 9, so Left
                ' keeps "WHERE a ", Right keeps 14 - 9 - 5 = 0 characters, and the result is
                ' "WHERE a = 'TRUE'".
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & "= 'TRUE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 5)
            End If
        Loop Until k = 0

        ' The pattern ", TRUE" is also six characters long, so the offset of 5 is the same as
        ' above. It covers TRUE used as a list item, for example in a VALUES list.
        Do
            k = FindOutsideQuotes(m_strSQL, ", TRUE")
            If k > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & ", 'TRUE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 5)
            End If
        Loop Until k = 0

        ' The pattern "= FALSE" is seven characters long, so the tail count becomes Len - k - 6.
        Do
            k = FindOutsideQuotes(m_strSQL, "= FALSE")
            If k > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & "= 'FALSE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 6)
            End If
        Loop Until k = 0

        Do
            k = FindOutsideQuotes(m_strSQL, ", FALSE")
            If k > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & ", 'FALSE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 6)
            End If
        Loop Until k = 0

        ' The pattern "<> FALSE" is eight characters long, so the tail count is Len - k - 7. The
        ' text "<> FALSE" does not contain "= FALSE", so the earlier loops do not catch it.
        Do
            k = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If k > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & "<> 'FALSE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 7)
            End If
        Loop Until k = 0

        ' The pattern "<> TRUE" is seven characters long, so it uses the same tail offset as "=
        ' FALSE".
        Do
            k = FindOutsideQuotes(m_strSQL, "<> TRUE")
            If k > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, k - 1) _
                & "<> 'TRUE'" _
                & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - k - 6)
            End If
        Loop Until k = 0

    End Sub

    ''' <summary>
    ''' p_shoDontCloseMain is cleared before Show. Any nonzero value left after Show returns keeps
    ''' the menu open, and otherwise m_shoWhereToGo = 1 is recorded and the menu closes.
    ''' </summary>
    Private Sub CmdAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdmin.Click
        Cursor.Current = Cursors.WaitCursor

        ' The menu's connections are released before the next form is shown.
        CloseConnections()

        p_shoDontCloseMain = 0
        FrmAdmin.Show()
        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If
        ' Clearing the flag again means a later handler never sees a leftover value.
        p_shoDontCloseMain = 0

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Uses the same show-then-maybe-close sequence as CmdAdmin_Click, with FrmCollection as the
    ''' target.
    ''' </summary>
    Private Sub CmdQuickCollection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdQuickCollection.Click
        Cursor.Current = Cursors.WaitCursor

        CloseConnections()

        p_shoDontCloseMain = 0
        FrmCollection.Show()
        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If
        p_shoDontCloseMain = 0

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stays on the menu and leaves the connections as they are. It records "leads" in
    ''' p_strLastList before Populate_Main fills the screen.
    ''' </summary>
    Private Sub CmdLeads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeads.Click
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "leads"
        Populate_Main()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The menu always closes here, because p_shoDontCloseMain is not checked. The shared fields
    ''' p_strFindIDNumber, p_shoCameFromMain and p_strFromScreen are set before FrmCreditor is
    ''' shown.
    ''' </summary>
    Private Sub CmdNewLead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewLead.Click
        p_strFindIDNumber = ""
        p_shoCameFromMain = 1

        CloseConnections()

        p_strFromScreen = "main"
        FrmCreditor.Show()
        m_shoWhereToGo = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' A Broken connection is closed first, because Open only proceeds from Closed. Connections in
    ''' any other state are left untouched.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo L0
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub
' Resume reruns the statement that failed, which can be either Close or Open.
L0:
        ' The Dim has no initializer, so the counter starts at 0 on each call and keeps counting
        ' across Resume passes within that call. Failures 1 to 9 retry silently, and every failure
        ' from the 10th on asks the user.
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            ' Answering Yes retries again. Answering No closes the form with m_shoWhereToGo = 0
            ' and p_shoSkipShutDown = 1, and control then returns to the caller with the
            ' connection still not open.
            If MsgBox("Your local server is busy (DraraFenData.mdb - Main Menu). Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You have failed to connect to your local database (DraraFenData.mdb - Main Menu). DraraFen will now close.", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same retry scheme as GetConnection, for m_ConnectionH. On the No path it sets
    ''' m_shoWhereToGo but not p_shoSkipShutDown.
    ''' </summary>
    Private Sub GetConnectionH()
        On Error GoTo L0
        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You have failed to connect to your (H) database. DraraFen will now close.", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same retry scheme for m_ConnectionHDB1, but does not reset the cursor after a
    ''' successful open. GetConnectionHDB2 to GetConnectionHDB5 repeat this routine, each for its
    ''' own connection.
    ''' </summary>
    Private Sub GetConnectionHDB1()
        On Error GoTo L0
        If m_ConnectionHDB1.State = ConnectionState.Broken Then
            m_ConnectionHDB1.Close()
        End If
        If m_ConnectionHDB1.State = ConnectionState.Closed Then
            m_ConnectionHDB1.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identical to GetConnectionHDB1 apart from using m_ConnectionHDB2.
    ''' </summary>
    Private Sub GetConnectionHDB2()
        On Error GoTo L0
        If m_ConnectionHDB2.State = ConnectionState.Broken Then
            m_ConnectionHDB2.Close()
        End If
        If m_ConnectionHDB2.State = ConnectionState.Closed Then
            m_ConnectionHDB2.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identical to GetConnectionHDB1 apart from using m_ConnectionHDB3.
    ''' </summary>
    Private Sub GetConnectionHDB3()
        On Error GoTo L0
        If m_ConnectionHDB3.State = ConnectionState.Broken Then
            m_ConnectionHDB3.Close()
        End If
        If m_ConnectionHDB3.State = ConnectionState.Closed Then
            m_ConnectionHDB3.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identical to GetConnectionHDB1 apart from using m_ConnectionHDB4.
    ''' </summary>
    Private Sub GetConnectionHDB4()
        On Error GoTo L0
        If m_ConnectionHDB4.State = ConnectionState.Broken Then
            m_ConnectionHDB4.Close()
        End If
        If m_ConnectionHDB4.State = ConnectionState.Closed Then
            m_ConnectionHDB4.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identical to GetConnectionHDB1 apart from using m_ConnectionHDB5.
    ''' </summary>
    Private Sub GetConnectionHDB5()
        On Error GoTo L0
        If m_ConnectionHDB5.State = ConnectionState.Broken Then
            m_ConnectionHDB5.Close()
        End If
        If m_ConnectionHDB5.State = ConnectionState.Closed Then
            m_ConnectionHDB5.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same retry scheme for m_Connection4, and its messages name the registration
    ''' database.
    ''' </summary>
    Private Sub GetConnection4()
        On Error GoTo L0
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If
        Exit Sub
L0:
        Dim intFailCounter As Short
        intFailCounter = intFailCounter + 1
        If intFailCounter < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy (Registration Database - Main Menu). Do you want to try to reconnect?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen (Registration Database - Main Menu)", MsgBoxStyle.Critical)
                m_shoWhereToGo = 0
                p_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both account lists lead to NewClick. Which list NewClick reads depends on m_shoNewCase, not
    ''' on which list was clicked.
    ''' </summary>
    Private Sub LstNewAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNewAccount.Click
        NewClick()
    End Sub

    Private Sub LstFindAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFindAccount.Click
        NewClick()
    End Sub

    ''' <summary>
    ''' An empty m_strID means no database has been chosen yet. Cases 1 and 3 read lstNewAccount,
    ''' case 2 reads lstFindAccount, and for any other case value no list is read.
    ''' </summary>
    Private Sub NewClick()
        Dim k As String

        If m_strID = "" Then
            If m_shoNewCase = 1 Or m_shoNewCase = 3 Then
                If lstNewAccount.SelectedIndex > -1 Then
                    ' The item text must contain "#". The trimmed text before the first "#" is the
                    ' name shown in the prompt.
                    k = Trim(Microsoft.VisualBasic.Left(lstNewAccount.Text, InStr(lstNewAccount.Text, "#") - 1))
                    Dim strMsg As String
                    Dim strTitle As String
                    If m_shoNewCase = 1 Then
                        strMsg = "Do you want to place a new account in:  " & k & " ?"
                        strTitle = "Where to Place New Account?"
                    Else
                        strMsg = "Do you want to change account number in:  " & k & " ?"
                        strTitle = "Where to Change Account Number?"
                    End If
                    Dim Style As MsgBoxStyle
                    ' DefaultButton2 makes No the default, so pressing Enter declines. Declining
                    ' hides PanelNew and leaves m_strID empty.
                    Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Information Or MsgBoxStyle.YesNo
                    Dim response As MsgBoxResult
                    response = MsgBox(strMsg, Style, strTitle)
                    If response = MsgBoxResult.No Then
                        PanelNew.Visible = False
                        Exit Sub
                    Else
                        Cursor.Current = Cursors.WaitCursor
                        ' The full item text is stored because its last character selects the
                        ' database below.
                        m_strID = lstNewAccount.Text
                    End If
                End If
            End If
            If m_shoNewCase = 2 Then
                If lstFindAccount.SelectedIndex > -1 Then
                    k = Trim(Microsoft.VisualBasic.Left(lstFindAccount.Text, InStr(lstFindAccount.Text, "#") - 1))
                    Dim strMsg As String
                    Dim strTitle As String
                    strMsg = "Do you want to look in:  " & k & " ?"
                    strTitle = "Where to Look for Account?"
                    Dim Style As MsgBoxStyle
                    Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Information Or MsgBoxStyle.YesNo
                    Dim response As MsgBoxResult
                    response = MsgBox(strMsg, Style, strTitle)
                    If response = MsgBoxResult.No Then
                        PanelNew.Visible = False
                        Exit Sub
                    Else
                        Cursor.Current = Cursors.WaitCursor
                        m_strID = lstFindAccount.Text
                    End If
                End If
            End If
        End If

        ' Val reads the last character as the database number. For an item ending "# 3",
        ' p_shoDataBase becomes 3 and m_strID is replaced by p_strOnlineID(3). A non-digit last
        ' character gives 0, and only one digit is read.
        If m_strID > "" Then
            k = Microsoft.VisualBasic.Right(m_strID, 1)
            p_shoDataBase = Val(k)

            m_strID = p_strOnlineID(p_shoDataBase)
            ' In case 1, setting m_strPool to "Main" means NewPoolClick skips its pool prompt and
            ' goes straight to NewCaseNumber. Every other case value calls NewPoolClick directly.
            If m_shoNewCase = 1 Then
                lstNewPool.Items.Clear()
                m_strPool = "Main"
                NewPoolClick()
            Else
                If m_shoNewCase <> 1 Then NewPoolClick()
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' A connection is closed only when it is Open or Broken, so calling this repeatedly is
    ''' harmless. It touches m_Connection, m_Connection4, DB1 to DB5 and W, but not the H or HDB
    ''' connections.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open _
        Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection4.State = ConnectionState.Open _
        Or m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open _
        Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open _
        Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open _
        Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open _
        Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open _
        Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Open _
        Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    Private Sub CmdGarnishees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGarnishees.Click
        Cursor.Current = Cursors.WaitCursor

        ' p_shoGarnisheesFrom1 is cleared before FrmGarnishees is shown. After that it uses the
        ' same show-then-maybe-close sequence as the other handlers.
        p_shoGarnisheesFrom1 = 0

        CloseConnections()

        p_shoDontCloseMain = 0
        FrmGarnishees.Show()
        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If
        p_shoDontCloseMain = 0

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub LstNewPool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNewPool.Click
        NewPoolClick()
    End Sub


    ''' <summary>
    ''' Dispatches on m_shoNewCase. Case 1 needs a pool in m_strPool before NewCaseNumber runs,
    ''' while cases 2 and 3 go straight to FindNumber or ChangeNumber.
    ''' </summary>
    Private Sub NewPoolClick()
        Cursor.Current = Cursors.WaitCursor
        If m_shoNewCase = 1 Then
            If m_strPool = "" Then
                If lstNewPool.SelectedIndex > -1 Then
                    Dim strTemp As String
                    strTemp = lstNewPool.Text
                    ' As with the account lists, the pool item must contain "#", and the text
                    ' before it is only used in the prompt.
                    strTemp = Trim(Microsoft.VisualBasic.Left(strTemp, InStr(strTemp, "#") - 1))
                    Dim strMsg As String
                    Dim strTitle As String
                    Dim Style As MsgBoxStyle
                    Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Information Or MsgBoxStyle.YesNo
                    Dim response As MsgBoxResult
                    strMsg = "Do you want to place this account in:  " & strTemp & " ?"
                    strTitle = "Place Account in this Debt Pool?"
                    response = MsgBox(strMsg, Style, strTitle)
                    ' Declining hides both the pool list and the panel and leaves m_strPool empty,
                    ' so a later click prompts again.
                    If response = MsgBoxResult.No Then
                        lstNewPool.Visible = False
                        PanelNew.Visible = False
                        Exit Sub
                    Else
                        Cursor.Current = Cursors.WaitCursor
                        ' The whole item text, including the part after "#", becomes the pool. The
                        ' Trim below only removes outer spaces.
                        m_strPool = lstNewPool.Text
                    End If
                End If
            End If
            If m_strPool > "" Then
                Cursor.Current = Cursors.WaitCursor
                m_strPool = Trim(m_strPool)
                PanelNew.Visible = False
                ' Buttons are disabled before the numbering work starts.
                DisableButtons()
                NewCaseNumber()
            End If
        End If
        If m_shoNewCase = 2 Then
            PanelNew.Visible = False
            DisableButtons()
            FindNumber()
        End If
        If m_shoNewCase = 3 Then
            PanelNew.Visible = False
            DisableButtons()
            ChangeNumber()
        End If
    End Sub

End Class
