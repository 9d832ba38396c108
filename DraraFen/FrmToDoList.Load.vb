' Part of the to-do list form: it loads the form, keeps database connections open, and copies
' debtor records from one connection to another. The load handler fills lstDB with the databases
' the user may use and closes the form when there are none. Four GetConnection routines reopen a
' connection that is closed or broken. Each retries silently nine times, then asks the user
' whether to keep trying or close the form. CmdGetData_Click reads matching debtors with ReadData,
' escapes their text with CheckDebtor, and inserts or updates each one through the M connection;
' DisableButtons and EnableButtons lock and unlock the form around this, and the m_shoCancel flag
' set by the cancel buttons stops the loop. ExitPrint removes the print lock row for the current
' online ID and unlocks the controls.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Failed connection attempts, counted by the error handlers below.
    ''' </summary>
    Private m_shoErrCount4Flag As Short
    ''' <summary>
    ''' Each counter belongs to one GetConnection routine below. Once a counter has reached 10,
    ''' every later failure in that routine goes straight to the retry prompt instead of retrying
    ''' silently.
    ''' </summary>
    Private m_shoErrCount5Flag As Short
    Private m_shoErrCountMFlag As Short
    Private m_shoErrCountWFlag As Short

    ''' <summary>
    ''' Opens m_ConnectionDB4 only when it isn't usable; an Open connection is left alone, so
    ''' calling this before each use costs nothing when the link is up.
    ''' </summary>
    Private Sub GetConnectionDB4()
        On Error GoTo ErrorHandler

        ' A Broken connection has to be closed before it can be opened again. Closing it here lets
        ' the Closed test on the next line reopen it.
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        Exit Sub

ErrorHandler:
        ' Resume re-runs the statement that raised the error, usually Open. With the counter
        ' starting at 0, failures 1 to 9 retry silently, and the 10th reaches the prompt below.
        m_shoErrCount4Flag += 1S
        If m_shoErrCount4Flag < 10 Then Resume

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim lngStyle As Microsoft.VisualBasic.MsgBoxStyle, strTitle As String, strMessage As String, intResponse As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        ' YesNo and Critical are separate flag bits, so adding them gives the same value as
        ' combining them with Or.
        lngStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        intResponse = MsgBox(strMessage, lngStyle, strTitle)
        If intResponse = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
               MsgBoxStyle.Critical
           )
            ' Declining the retry closes the form. Accepting it restores the wait cursor and
            ' Resume tries the failing statement again; because the counter stays at 10 or more,
            ' each further failure asks again.
            CLOSE()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry logic as GetConnectionDB4, applied to m_ConnectionDB5 with its own counter,
    ''' m_shoErrCount5Flag.
    ''' </summary>
    Private Sub GetConnectionDB5()
        On Error GoTo ErrorHandler

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        Exit Sub

ErrorHandler:
        m_shoErrCount5Flag += 1S
        If m_shoErrCount5Flag < 10 Then Resume

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim lngStyle As Microsoft.VisualBasic.MsgBoxStyle, strTitle As String, strMessage As String, intResponse As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Online server is busy. Do you want to try to reconnect?"
        lngStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        intResponse = MsgBox(strMessage, lngStyle, strTitle)
        If intResponse = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen",
               MsgBoxStyle.Critical
           )
            CLOSE()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry logic for m_ConnectionM, the connection CmdGetData_Click checks before each
    ''' ReadDataM and WriteDataM. Unlike the DB4 and DB5 routines, a successful open also puts back
    ''' the default cursor.
    ''' </summary>
    Private Sub GetConnectionM()
        On Error GoTo ErrorHandler

        If m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionM.State = ConnectionState.Closed Then
            m_ConnectionM.Open()
        End If

        ' Reached after any successful open, including one that followed a Yes answer that set the
        ' wait cursor, so the cursor doesn't stay busy.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

ErrorHandler:
        m_shoErrCountMFlag += 1S
        If m_shoErrCountMFlag < 10 Then Resume

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim lngStyle As Microsoft.VisualBasic.MsgBoxStyle, strTitle As String, strMessage As String, intResponse As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        lngStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        intResponse = MsgBox(strMessage, lngStyle, strTitle)
        If intResponse = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.",
               MsgBoxStyle.Critical
           )
            CLOSE()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry logic for m_ConnectionW with its own counter. As in GetConnectionM, a successful
    ''' open restores the default cursor.
    ''' </summary>
    Private Sub GetConnectionW()
        On Error GoTo ErrorHandler

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

ErrorHandler:
        m_shoErrCountWFlag += 1S
        If m_shoErrCountWFlag < 10 Then Resume

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim lngStyle As Microsoft.VisualBasic.MsgBoxStyle, strTitle As String, strMessage As String, intResponse As Microsoft.VisualBasic.MsgBoxResult

        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        lngStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        intResponse = MsgBox(strMessage, lngStyle, strTitle)
        If intResponse = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.",
               MsgBoxStyle.Critical
           )
            CLOSE()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Shared by all three reset buttons. Clears m_shoPopDone and rebuilds the lists with
    ''' PopulateLists while the reset controls and lstWhoAssigned are disabled, so they can't be
    ''' used again until the rebuild returns.
    ''' </summary>
    Private Sub CmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click, cmdReset1.Click, cmdReset2.Click
        m_shoPopDone = 0

        cmdReset.Enabled = False
        cmdReset1.Enabled = False
        cmdReset2.Enabled = False
        lstWhoAssigned.Enabled = False

        ' With no category ticked there would be nothing to list, so an empty choice is treated as
        ' "show all": the three boxes are ticked before the lists are rebuilt.
        If chkSeeCollections.Checked = False And chkSeeJudgments.Checked = False And chkSeeSolicitations.Checked = False Then
            chkSeeCollections.Checked = True
            chkSeeJudgments.Checked = True
            chkSeeSolicitations.Checked = True
        End If

        PopulateLists()

        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        lstWhoAssigned.Enabled = True
    End Sub
    Private Sub FrmToDoList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the shared flag that marks this form as open before anything else runs.
        p_shoOpenfrmToDoList = 1
        SetResolution()
        ' DoEvents lets the form repaint after SetResolution, before the wait cursor is set.
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim iX As Short
        ' Copies the five global entries into the form's own array. Indices 1 to 5 are used on
        ' both sides.
        For iX = 1 To 5
            m_shoUseLO(iX) = p_shoUseLO(iX)
        Next
        For iX = 1 To 5
            ' A database is listed only when it has a non-empty online ID and its to-do flag
            ' equals 1. Any non-empty string compares greater than "".
            If p_strOnlineID(iX) > "" And p_shoToDoGen(iX) = 1 Then
                ' The index is placed 200 spaces after the name so it sits out of sight, yet can
                ' be read back from the end of the item text. For example, name "Main" with iX = 3
                ' gives "Main" + 200 spaces + "3".
                lstDB.Items.Add(p_strOnlineName(iX) & Space(200) & Trim(iX))
            End If
        Next
        ' No database qualified, so the user is warned and the form closes itself. Both flags are
        ' set before Me.CLOSE() so they are already in place when the form's closing code runs.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter the Daily To Do screen!", vbExclamation)
            m_shoSkipClose = 1
            p_shoDontCloseMain = 1
            Me.CLOSE()
        End If
    End Sub
    ''' <summary>
    ''' Closes each of the form's eight connections that is Open or Broken. Connections in any other
    ''' state are left as they are, so calling this twice is harmless.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click, cmdCancel1.Click
        ' Only raises the flag. CmdGetData_Click checks it after each DoEvents, which is what lets
        ' this click be handled while that loop is running.
        m_shoCancel = 1
    End Sub
    ''' <summary>
    ''' Deletes the PrintLock row for the current online ID through WriteData, then enables the
    ''' controls again and resets the print-run state.
    ''' </summary>
    Private Sub ExitPrint()
        Dim strSQL As String = "DELETE FROM PrintLock " _
            & "WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' Records the current source line number for the data routines. StackFrame(True) reads
        ' file information, and the line number comes back as 0 when no debug symbols are
        ' available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        cmdExit.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        cmdMarkAllDebtors.Enabled = True
        cmdGetReview.Enabled = True
        cmdGarnishments.Enabled = True
        cmdPossGarnishments.Enabled = True
        cmdLatePayments.Enabled = True
        cmdAllPayments.Enabled = True
        chkAllPayments.Enabled = True
        chkSeeSolicitations.Enabled = True
        chkSeeJudgments.Enabled = True
        chkSeeCollections.Enabled = True
        chkSkip1.Enabled = True
        chkSkip2.Enabled = True
        chkSkip3.Enabled = True
        chkSkip4.Enabled = True
        chkSkip5.Enabled = True
        chkSkip6.Enabled = True
        chkSkip7.Enabled = True
        chkSkip8.Enabled = True
        chkSkip9.Enabled = True
        chkSkip10.Enabled = True
        chkSkip11.Enabled = True
        cmdVerifyAddresses.Enabled = True
        cmdGetData.Enabled = True
        cmdExpiringSOL.Enabled = True
        cmdExpiringAgreements.Enabled = True
        cmdContractsOut.Enabled = True
        ' The print buttons come back only when lblNeedToPrint shows something other than "0", so
        ' there is something to print.
        If Trim(lblNeedToPrint.Text) <> "0" Then
            cmdPrintRegularPaper.Enabled = True
            cmdPrintPerforatedPaper.Enabled = True
            cmdPrintOtherPaper.Enabled = True
            cmdPrintE.Enabled = True
            cmdPrintL.Enabled = True
        End If
        cmdAccountBalance.Enabled = True
        cmdShowPayments.Enabled = True
        cmdShowPrintHistory.Enabled = True
        cmdWIP.Enabled = True
        lstContractsOut.Enabled = True
        lstLatePayments.Enabled = True
        lstAllPayments.Enabled = True
        lstWIP.Enabled = True
        lstVerifyAddresses.Enabled = True
        lstExpiringAgreements.Enabled = True
        lstExpiringSOL.Enabled = True
        lstPossGarnishments.Enabled = True
        lstReview.Enabled = True
        lstGarnishment.Enabled = True
        ' Clears the cancel flag so the next long operation doesn't stop at once. The letter-type
        ' flags are cleared only when m_shoFromLetterType is 1.
        m_shoCancel = 0
        m_shoBeenDone = 0
        If m_shoFromLetterType = 1 Then
            m_shoGetLetterType = 0
            m_shoFromLetterType = 0
        End If
        Panel2.Visible = False
        Timer4.Enabled = False
    End Sub
    ''' <summary>
    ''' Prepares the debtor fields for use inside single-quoted SQL literals in CmdGetData_Click.
    ''' </summary>
    Private Sub CheckDebtor()
        'make sure debtor name isn't empty
        If Trim(m_strD_Name4Court) = "" Then m_strD_Name4Court = Trim(m_strD_MAILNAME)
        'handle the single quote for m_strD_MAILNAME
        Dim strOneChar As String, strFromString As String, strToString As String, lngPosFrom As Long
        ' Each field below is rebuilt only if it contains a quote, and every ' becomes ''. For
        ' example, O'Neil becomes O''Neil. Running the routine twice on the same values would
        ' double the quotes again (O''''Neil), so call it once per freshly loaded value.
        strFromString = m_strD_MAILNAME
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_MAILNAME = strToString
        End If
        'handle the single quote for m_strD_Name4Court
        strFromString = m_strD_Name4Court
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_Name4Court = strToString
        End If
        'handle the single quote for m_strD_ADDRESS
        strFromString = m_strD_ADDRESS
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_ADDRESS = strToString
        End If
        'handle the single quote for m_strD_CITY
        strFromString = m_strD_CITY
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_CITY = strToString
        End If
        'handle the single quote for m_strD_State
        strFromString = m_strD_State
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_State = strToString
        End If
        'handle the single quote for m_strD_Zip
        strFromString = m_strD_Zip
        If InStr(strFromString, "'") > 0 Then
            strToString = ""
            For lngPosFrom = 1 To Len(strFromString)
                strOneChar = Mid(strFromString, lngPosFrom, 1)
                If strOneChar = "'" Then strToString = strToString & "'"
                strToString = strToString & strOneChar
            Next lngPosFrom
            m_strD_Zip = strToString
        End If
    End Sub
    ''' <summary>
    ''' Locks the form during a long operation. cmdReviewReset is switched off here, and
    ''' EnableButtons doesn't switch it back on.
    ''' </summary>
    Private Sub DisableButtons()
        cmdPrintRegularPaper.Enabled = False
        cmdPrintPerforatedPaper.Enabled = False
        cmdPrintOtherPaper.Enabled = False
        cmdPrintE.Enabled = False
        cmdPrintL.Enabled = False
        cmdExit.Enabled = False
        lstWhoAssigned.Enabled = False
        cmdReset.Enabled = False
        cmdReset1.Enabled = False
        cmdReset2.Enabled = False
        cmdMarkAllDebtors.Enabled = False
        cmdGetReview.Enabled = False
        cmdGarnishments.Enabled = False
        cmdPossGarnishments.Enabled = False
        cmdLatePayments.Enabled = False
        cmdAllPayments.Enabled = False
        chkAllPayments.Enabled = False
        chkSeeSolicitations.Enabled = False
        chkSeeJudgments.Enabled = False
        chkSeeCollections.Enabled = False
        chkSkip1.Enabled = False
        chkSkip2.Enabled = False
        chkSkip3.Enabled = False
        chkSkip4.Enabled = False
        chkSkip5.Enabled = False
        chkSkip6.Enabled = False
        chkSkip7.Enabled = False
        chkSkip8.Enabled = False
        chkSkip9.Enabled = False
        chkSkip10.Enabled = False
        chkSkip11.Enabled = False
        cmdGetData.Enabled = False
        cmdVerifyAddresses.Enabled = False
        cmdExpiringSOL.Enabled = False
        cmdExpiringAgreements.Enabled = False
        cmdContractsOut.Enabled = False
        cmdWIP.Enabled = False
        cmdReviewReset.Enabled = False
        cmdShowPayments.Enabled = False
        cmdShowPrintHistory.Enabled = False
        cmdAccountBalance.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks the form after CmdGetData_Click. Besides reversing most of DisableButtons, it hides
    ''' the Panel3 progress panel and enables chkVerifyLeave, chkSeeIndy and chkAdmin, which
    ''' DisableButtons doesn't touch.
    ''' </summary>
    Private Sub EnableButtons()
        ' The print buttons are enabled only when lblNeedToPrint isn't "0", the same rule
        ' ExitPrint uses.
        If Trim(lblNeedToPrint.Text) <> "0" Then
            cmdPrintRegularPaper.Enabled = True
            cmdPrintPerforatedPaper.Enabled = True
            cmdPrintOtherPaper.Enabled = True
            cmdPrintE.Enabled = True
            cmdPrintL.Enabled = True
        End If
        cmdExit.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        cmdMarkAllDebtors.Enabled = True
        cmdGetReview.Enabled = True
        cmdLatePayments.Enabled = True
        cmdAllPayments.Enabled = True
        chkAllPayments.Enabled = True
        chkSeeSolicitations.Enabled = True
        chkSeeJudgments.Enabled = True
        chkSeeCollections.Enabled = True
        chkSkip1.Enabled = True
        chkSkip2.Enabled = True
        chkSkip3.Enabled = True
        chkSkip4.Enabled = True
        chkSkip5.Enabled = True
        chkSkip6.Enabled = True
        chkSkip7.Enabled = True
        chkSkip8.Enabled = True
        chkSkip9.Enabled = True
        chkSkip10.Enabled = True
        chkSkip11.Enabled = True
        cmdExpiringSOL.Enabled = True
        cmdWIP.Enabled = True
        cmdShowPayments.Enabled = True
        cmdShowPrintHistory.Enabled = True
        cmdAccountBalance.Enabled = True
        Panel3.Visible = False
        cmdGarnishments.Enabled = True
        cmdPossGarnishments.Enabled = True
        cmdGetData.Enabled = True
        cmdVerifyAddresses.Enabled = True
        cmdExpiringAgreements.Enabled = True
        chkVerifyLeave.Enabled = True
        cmdContractsOut.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdReset.Enabled = True
        cmdReset1.Enabled = True
        cmdReset2.Enabled = True
        chkSeeIndy.Enabled = True
        chkAdmin.Enabled = True
    End Sub
    Private Sub CmdGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetData.Click
        DisableButtons()
        ' The bar runs from 0 to m_shoBarMax, and m_shoStatusBar follows it. Panel3 is shown on
        ' top and DoEvents paints it before the query starts.
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Panel3.BringToFront()
        Panel3.Visible = True
        System.Windows.Forms.Application.DoEvents()
        m_shoStatusBar += 1S
        ' Wrapping to 0 keeps the value inside the bar's range, which it must be or setting Value
        ' fails. With m_shoBarMax = 100 the bar shows 1 to 100, then 101 wraps to 0.
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        System.Windows.Forms.Application.DoEvents()
        ' A cancel made before the query closes the form and leaves at once, without querying or
        ' copying.
        If m_shoCancel = 1 Then
            Me.CLOSE()
            Exit Sub
        End If
        ' shoSelectWho = 1 limits the query to judgments assigned to the current user; ticking
        ' chkAdmin sets it to 0 and drops that filter.
        Dim strSQL As String, shoSelectWho As Short = 1, lngRecCount As Long, strIdNumber As String, strTemp As String,
        blnNeedVerify As Boolean, blnActive_Execution As Boolean
        If chkAdmin.Checked = True Then shoSelectWho = 0
        ' The query selects active debtors with a verified address, no active execution, and no
        ' delete mark on either the debtor or its index entry. They are joined through DebtorIndex
        ' to Judgment on account number and online ID, so a debtor with several judgments comes
        ' back once per judgment.
        strSQL = "SELECT Debtors.D_Mailname, Debtors.D_Address, Debtors.D_City, Debtors.D_State, Debtors.D_Zip,"
        strSQL = strSQL & " Debtors.NeedVerify, Debtors.Active_Execution, Debtors.IdNumber"
        strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
        strSQL = strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
        strSQL = strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
        strSQL = strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
        strSQL = strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
        strSQL = strSQL & " Judgment.OnlineID)"
        strSQL = strSQL & " WHERE Debtors.Active_Debtor = TRUE"
        strSQL = strSQL & " AND Debtors.VerifiedAddress = TRUE"
        strSQL = strSQL & " AND (Debtors.Active_Execution = FALSE OR Debtors.Active_Execution IS NULL)"
        strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
        ' When m_shoDontVerify is 1, dead-end and SSI debtors are also left out.
        If m_shoDontVerify = 1 Then
            strSQL = strSQL & " AND (Debtors.Dead_End = FALSE OR Debtors.Dead_End IS NULL)"
            strSQL = strSQL & " AND (Debtors.SSI = FALSE OR Debtors.SSI IS NULL)"
        End If
        If shoSelectWho = 1 Then
            strSQL = strSQL & " AND Judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
        End If
        strSQL = strSQL & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "M" tells ReadData where to put the result; the rows are then read from m_recSelectM.
        m_strWhichRead = "M"
        ReadData()
        If m_recSelectM.Rows.Count > 0 Then
            For lngRecCount = 0 To m_recSelectM.Rows.Count - 1
                m_shoStatusBar += 1S
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()
                ' Cancel is checked once per row after DoEvents. It closes the form partway
                ' through, and rows already copied stay copied.
                If m_shoCancel = 1 Then
                    Me.CLOSE()
                    Exit Sub
                End If
                ' IdNumber is escaped here directly. The name and address fields are escaped later
                ' by CheckDebtor, which works on the form-level fields set next.
                strIdNumber = Replace(Trim(m_recSelectM.Rows(lngRecCount).Item("IdNumber").ToString), "'", "''")
                m_strD_MAILNAME = Trim(m_recSelectM.Rows(lngRecCount).Item("D_MAILNAME").ToString)
                m_strD_ADDRESS = Trim(m_recSelectM.Rows(lngRecCount).Item("D_ADDRESS").ToString)
                m_strD_CITY = Trim(m_recSelectM.Rows(lngRecCount).Item("D_CITY").ToString)
                m_strD_State = Trim(m_recSelectM.Rows(lngRecCount).Item("D_State").ToString)
                m_strD_Zip = Trim(m_recSelectM.Rows(lngRecCount).Item("D_Zip").ToString)
                blnNeedVerify = False
                ' A NULL field turns into "" through ToString, so it counts as False. The WHERE
                ' clause admits only FALSE or NULL for Active_Execution, so blnActive_Execution
                ' ends up False for every row of this query.
                strTemp = Trim(m_recSelectM.Rows(lngRecCount).Item("NeedVerify").ToString)
                If UCase(strTemp) = "TRUE" Then blnNeedVerify = True
                blnActive_Execution = False
                strTemp = Trim(m_recSelectM.Rows(lngRecCount).Item("Active_Execution").ToString)
                If UCase(strTemp) = "TRUE" Then blnActive_Execution = True
                ' CheckDebtor must run after all five fields are loaded and before they go into
                ' the SQL below, and only once per row.
                CheckDebtor()
                'see if record already exists
                strSQL = "SELECT IdNumber FROM Debtors"
                strSQL = strSQL & " WHERE IdNumber = '" & strIdNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                ' The M connection is reopened if needed before every read and write, because
                ' GetConnectionM may have to retry or ask the user.
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                m_strSQL = strSQL
                ' "1" sends the lookup result to m_recSelect1, which decides between insert and
                ' update.
                m_strWhichRead = "1"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ReadDataM()
                ' No row for this IdNumber and online ID yet, so it is inserted. The Booleans go
                ' into the text as True or False.
                If m_recSelect1.Rows.Count = 0 Then
                    strSQL = "INSERT INTO Debtors ("
                    strSQL = strSQL & "IDNumber, OnlineID, NeedVerify,"
                    strSQL = strSQL & " Active_Execution, D_MAILNAME,"
                    strSQL = strSQL & " D_ADDRESS, D_CITY, D_State, D_Zip"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strIdNumber & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", " & blnNeedVerify
                    strSQL = strSQL & ", " & blnActive_Execution
                    strSQL = strSQL & ", '" & m_strD_MAILNAME & "'"
                    strSQL = strSQL & ", '" & m_strD_ADDRESS & "'"
                    strSQL = strSQL & ", '" & m_strD_CITY & "'"
                    strSQL = strSQL & ", '" & m_strD_State & "'"
                    strSQL = strSQL & ", '" & m_strD_Zip & "'"
                    strSQL = strSQL & ");"
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataM()
                Else
                    ' The row already exists, so its fields are overwritten. A debtor that appears
                    ' once per judgment is simply updated again with the same values.
                    strSQL = "UPDATE Debtors SET"
                    strSQL = strSQL & " NeedVerify = " & blnNeedVerify
                    strSQL = strSQL & ", Active_Execution = " & blnActive_Execution
                    strSQL = strSQL & ", D_MAILNAME = '" & m_strD_MAILNAME & "'"
                    strSQL = strSQL & ", D_ADDRESS = '" & m_strD_ADDRESS & "'"
                    strSQL = strSQL & ", D_CITY = '" & m_strD_CITY & "'"
                    strSQL = strSQL & ", D_State = '" & m_strD_State & "'"
                    strSQL = strSQL & ", D_Zip = '" & m_strD_Zip & "'"
                    strSQL = strSQL & " WHERE idnumber = '" & strIdNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataM()
                End If
            Next lngRecCount
        End If
        ' Runs only when the loop finishes without a cancel. It hides the progress panel and
        ' unlocks the form.
        Panel3.Visible = False
        EnableButtons()
    End Sub
End Class
