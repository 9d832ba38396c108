' Prints two debtor documents with Crystal Reports, and switches account-status and creditor-1
' controls between locked and unlocked. Both print routines follow broadly the same order. The
' chosen printer is made the Windows default through WScript.Network, and a working table is
' emptied. The record is saved, and working tables are filled and stamped with the debtor's keys
' plus OnlineID. The report is printed, then the tables are blanked and the default printer is set
' back to m_strOldPrinter. Each statement is placed in the shared fields m_strSQL and
' m_strErrorLine just before an argument-less WriteDataW, ReadDataW or WriteData call.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and prints the Statement of Account. It copies the filled payment rows 2 to 5 into
    ''' Payment2 and makes sure the account has at least one Payment2 row. It then stamps
    ''' MonthlyDetailTable and prints the report file named in m_strJDStatementOfAccountPath.
    ''' </summary>
    Private Sub CmdJDStatementOfAccount_Click(sender As Object, e As EventArgs) Handles cmdJDStatementOfAccount.Click

        Dim shoErr As Short
        Dim strIDToUse As String = ""
        Dim strAccountNumber As String = lblAccountNumber.Text
        Dim strSQL As String
        Dim lngCount As Long
        Dim shoA As Short
        ' Each array has upper bound 5, so indexes 0 to 5 exist, but only 2 to 5 are filled,
        ' matching the numbered text boxes.
        Dim strPaymentDate(5), strPayment(5), strRebate(5), strOJCFees(5) As String
        Dim strRecoveryFees(5), strCourtCosts(5) As String
        ' RePopCompanyInfo runs only while m_shoRePopDone is 0, so it happens on the first print
        ' and is skipped after that.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        Dim objWSHNetwork As Object
        ' The late-bound object switches the system default printer, because the later
        ' PrintToPrinter call is given no printer name in this code.
        objWSHNetwork = CreateObject("WScript.Network")
        ' Cancelling here leaves before the default printer changes, so there is nothing to
        ' restore.
        If PrintDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        objWSHNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)
        'remove all records from payment2 file
        strSQL = "DELETE Payment2.* FROM Payment2;"
        ' The connection is reopened whenever it is closed or broken, before this statement and
        ' before every later WriteDataW or ReadDataW call.
        With m_ConnectionW 'In case connection gets locked
            If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                GetConnectionW()
            End If
        End With
        ' The file-info stack frame puts this statement's source line into m_strErrorLine, and
        ' m_strSQL takes the statement. Both are set before each data call, because the call reads
        ' them instead of taking arguments.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' Payment2 has already been emptied when either check exits, and the default printer is
        ' restored before leaving.
        If rdoDebtor1.Checked = False And rdoDebtor2.Checked = False Then
            MsgBox("You need to populate a debtor tab and then select your debtor prior to printing " &
                   "(bottom left of the Print Manual Forms tab).")
            objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            Exit Sub
        End If
        ' If both options were checked, debtor 2's ID would win, because it is assigned last.
        If rdoDebtor1.Checked = True Then strIDToUse = txtIdNumber1.Text
        If rdoDebtor2.Checked = True Then strIDToUse = txtIdNumber2.Text
        'check for ID here, if no ID then exit sub...
        If strIDToUse = "" Then
            MsgBox("You need to populate a debtor tab and then select your debtor prior to printing.")
            objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            Exit Sub
        End If
        '*****Message added 3/11/09******
        Dim strWarningMessage As String
        Dim intWarningStyle As MsgBoxStyle
        Dim strWarningTitle As String
        strWarningMessage = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print.  " &
                            "   THIS RECORD WILL BE SAVED PRIOR TO PRINT!"
        intWarningStyle = MsgBoxStyle.OkCancel
        strWarningTitle = "Ready to Save and Print?"
        '************************************************************
        If MsgBox(strWarningMessage, intWarningStyle, strWarningTitle) = vbCancel Then
            EnableButtons()
            Cursor.Current = Cursors.Default
            objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            Exit Sub
        End If
        ' Panel2 with ProgressBar1 is brought up, m_shoStatusBar is reset, and Timer4 runs until
        ' the cleanup at the end turns it off.
        Cursor.Current = Cursors.WaitCursor
        'put moneymeter on so we know the PC is doing something
        Panel2.BringToFront()
        Panel2.Visible = True
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Timer4.Enabled = True
        DisableButtons()

        ' SaveAll runs before any text box is read, which keeps the warning's promise that the
        ' record is saved before printing.
        SaveAll()
        'Set Payment Date and amount arrays
        strPaymentDate(2) = txtDate2.Text
        strPaymentDate(3) = txtDate3.Text
        strPaymentDate(4) = txtDate4.Text
        strPaymentDate(5) = txtDate5.Text
        strPayment(2) = txtPayment2.Text
        strPayment(3) = txtPayment3.Text
        strPayment(4) = txtPayment4.Text
        strPayment(5) = txtPayment5.Text
        strRebate(2) = txtRebate2.Text
        strRebate(3) = txtRebate3.Text
        strRebate(4) = txtRebate4.Text
        strRebate(5) = txtRebate5.Text
        strRecoveryFees(2) = txtRecoveryFees2.Text
        strRecoveryFees(3) = txtRecoveryFees3.Text
        strRecoveryFees(4) = txtRecoveryFees4.Text
        strRecoveryFees(5) = txtRecoveryFees5.Text
        strOJCFees(2) = txtCreditorFees2.Text
        strOJCFees(3) = txtCreditorFees3.Text
        strOJCFees(4) = txtCreditorFees4.Text
        strOJCFees(5) = txtCreditorFees5.Text
        strCourtCosts(2) = txtCourtCosts2.Text
        strCourtCosts(3) = txtCourtCosts3.Text
        strCourtCosts(4) = txtCourtCosts4.Text
        strCourtCosts(5) = txtCourtCosts5.Text
        ' A row is inserted only when its payment text is not exactly "$0.00". For example, if
        ' rows 2 and 4 hold amounts and rows 3 and 5 show "$0.00", two INSERTs run. A blank or "0"
        ' payment is still inserted. Text fields have single quotes doubled. Each row gets Tagged
        ' '1', the OnlineID for index p_shoDataBase, and the m_decAppInterest entry with the same
        ' row index.
        For lngCount = 2 To 5
            If strPayment(lngCount) <> "$0.00" Then
                strSQL = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
                strSQL = strSQL & " Payment, Rebate, Recovery_Fees, OJC_Fees,"
                strSQL = strSQL & " Court_Costs, AppInterest, Tagged, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'" '1
                strSQL = strSQL & ", '" & Replace(strPaymentDate(lngCount), "'", "''") & "'" '2
                strSQL = strSQL & ", '" & Replace(strPayment(lngCount), "'", "''") & "'" '3
                strSQL = strSQL & ", '" & Replace(strRebate(lngCount), "'", "''") & "'" '4
                strSQL = strSQL & ", '" & Replace(strRecoveryFees(lngCount), "'", "''") & "'" '5
                strSQL = strSQL & ", '" & Replace(strOJCFees(lngCount), "'", "''") & "'" '6
                strSQL = strSQL & ", '" & Replace(strCourtCosts(lngCount), "'", "''") & "'" '7
                strSQL = strSQL & ", '" & m_decAppInterest(lngCount) & "', '1'" '8
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                With m_ConnectionW 'In case connection gets locked
                    If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                End With
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            End If
        Next
        ' From here on, a runtime error jumps to Err_print, which continues after the failing
        ' statement, so the cleanup below still runs.
        On Error GoTo Err_print
        ' The comparison is true for any non-empty path.
        If m_strJDStatementOfAccountPath > "" Then 'We have a print Path!
            strSQL = "SELECT AccountNumber FROM Payment2"
            strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            With m_ConnectionW 'In case connection gets locked
                If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
            End With
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadDataW()
            ' For example, if all four payments read "$0.00", no row exists for this account and
            ' OnlineID. A placeholder row with today's date, null amounts and Tagged '1' is then
            ' inserted.
            If m_recSelect1.Rows.Count = 0 Then 'The record was not inserted because of blank dates
                strSQL = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
                strSQL = strSQL & " Payment, Rebate, Recovery_Fees, OJC_Fees,"
                strSQL = strSQL & " Court_Costs, AppInterest, Tagged, OnlineID)"
                strSQL = strSQL & " VALUES ('" & strAccountNumber & "'" '1
                strSQL = strSQL & ", '" & Date.Today & "'" '2
                strSQL = strSQL & ", NULL" '3
                strSQL = strSQL & ", NULL" '4
                strSQL = strSQL & ", NULL" '5
                strSQL = strSQL & ", NULL" '6
                strSQL = strSQL & ", NULL" '7
                strSQL = strSQL & ", NULL" '8
                strSQL = strSQL & ", '1'" '9
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                With m_ConnectionW 'In case connection gets locked
                    If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                End With
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            End If
            ' These two fields are set before the three preparation calls that follow, and the
            ' header and Query3 calls run in this order.
            m_strCreditorID = strIDToUse
            m_strAccountNumber = strAccountNumber
            'Populate's a data table with the firm's information
            GetHeaderName()
            GetLetterHeader()
            Populate4Query3()
            'Ok, the Query3 files are populated and we are rready to print a report that debtor's see.
            strSQL = "UPDATE MonthlyDetailTable SET"
            strSQL = strSQL & " AccountNumber = '" & strAccountNumber & "'"
            strSQL = strSQL & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", IDNumber = '" & strIDToUse & "';"
            With m_ConnectionW 'In case connection gets locked
                If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
            End With
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            ' This reissues an update that leaves AccountNumber unchanged, sending it through
            ' ReadDataW with m_strWhichRead "1". It repeats until m_lngReturn equals 1. shoA
            ' starts at 0 and the test is shoA > 50, so at most 51 passes run.
            Do
                shoA = shoA + 1
                strSQL = "UPDATE MonthlyDetailTable"
                strSQL = strSQL & " SET AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                With m_ConnectionW 'In case connection gets locked
                    If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                End With
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadDataW()
            Loop Until shoA > 50 Or m_lngReturn = 1
            ' The report file is loaded from the stored path and printed as one collated copy. The
            ' page range 0 to 0 prints all pages.
            reportDocument1.FileName = m_strJDStatementOfAccountPath
            reportDocument1.PrintToPrinter(1, True, 0, 0)
        End If
        ' The message appears only when no path is set and no error message has already been
        ' shown. Timer4 is paused while the box is open.
        If m_strJDStatementOfAccountPath = "" And shoErr = 0 Then
            Timer4.Enabled = False
            MsgBox("You do not have a statement letter set up for the Statement of Account - Go to Preferences")
            shoErr = 1
            Timer4.Enabled = True
        End If
        ' Cleanup runs whether or not a report printed: Payment2 is emptied and the three stamped
        ' columns are blanked on every MonthlyDetailTable row.
        strSQL = "DELETE Payment2.* FROM Payment2;"
        With m_ConnectionW 'In case connection gets locked
            If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                GetConnectionW()
            End If
        End With
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
        strSQL = strSQL & ", OnlineID = '';"
        With m_ConnectionW 'In case connection gets locked
            If .State = ConnectionState.Closed Or .State = ConnectionState.Broken Then
                GetConnectionW()
            End If
        End With
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' The value carries its own single quotes, and GetLetterHeader is called again with it.
        m_strHeaderName = "'rpsresetmain'"
        GetLetterHeader()
        Panel2.Visible = False
        Timer4.Enabled = False
        EnableButtons()
        Cursor.Current = Cursors.Default
        objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
        Exit Sub
' The wait cursor is dropped while the message shows and restored after it. shoErr makes the
' message appear once. It also stops the missing-path message above from showing after an error.
Err_print:
        Cursor.Current = Cursors.Default
        If shoErr = 0 Then
            Timer4.Enabled = False
            strWarningMessage = "You have an invalid path for the Statement Of Account letter - Go to Preferences."
            MsgBox(strWarningMessage, MsgBoxStyle.Critical)
            shoErr = 1
            Timer4.Enabled = True
        End If
        Cursor.Current = Cursors.WaitCursor
        ' Execution continues with the statement after the one that failed.
        Resume Next
        objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)

    End Sub

    ''' <summary>
    ''' Prints the report named in lblPathName for debtor 2 only. It clears DebtorIndex, then moves
    ''' Judgment.TodayDate for this OnlineID back 100 days and saves. After Populate4Query5 it
    ''' stamps MonthlyDetailTable with the debtor ID, prints, and clears both tables again.
    ''' </summary>
    Private Sub JDReceipt()

        ' dteNewDate starts as today and is shifted by shoChangeDate further down.
        Dim strIDToUse As String = ""
        Dim dteNewDate As Date = Date.Today
        Dim shoCount As Short
        Dim strSQL As String
        Dim shoChangeDate As Short

        Dim objWSHNetwork As Object
        objWSHNetwork = CreateObject("WScript.Network")
        If PrintDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        objWSHNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)
        'remove all records from LF file
        strSQL = "DELETE DebtorIndex.* FROM DebtorIndex;"
        ' This routine checks m_ConnectionW directly instead of through a With block, and reopens
        ' it when it is closed or broken.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' Only the debtor 2 option is consulted. With debtor 1 selected, strIDToUse stays empty
        ' and the check below exits.
        If rdoDebtor2.Checked Then strIDToUse = txtIdNumber2.Text
        'check for ID here, if no ID then exit sub...
        If strIDToUse = "" Then
            MsgBox("You need to populate the Debtor 2 tab and then select it prior to printing.")
            objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            Exit Sub
        End If
        '*****Message added 3/11/09******
        Dim strWarningMessage As String
        Dim intWarningStyle As MsgBoxStyle
        Dim strWarningTitle As String
        strWarningMessage = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print.  " _
                            & "   THIS RECORD WILL BE SAVED PRIOR TO PRINT!"
        intWarningStyle = MsgBoxStyle.OkCancel
        strWarningTitle = "Ready to Save and Print?"
        '************************************************************
        If MsgBox(strWarningMessage, intWarningStyle, strWarningTitle) = vbCancel Then
            EnableButtons()
            Cursor.Current = Cursors.Default
            objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        'put moneymeter on so we know the PC is doing something
        Panel2.BringToFront()
        Panel2.Visible = True
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Timer4.Enabled = True
        DisableButtons()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'CHANGE JUDGMENT DATE AND UPDATE JUDGMENT Table
        shoChangeDate = -100
        dteNewDate = dteNewDate.AddDays(shoChangeDate)
        strSQL = "UPDATE Judgment SET TodayDate = '" & dteNewDate & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        ' The record is saved after the Judgment date change, and m_strCreditorID is set before
        ' Populate4Query5 runs.
        SaveAll()
        m_strCreditorID = strIDToUse
        'Populate's a data table with the returned check to this creditor
        Populate4Query5()
        ' Unlike the statement, this stamps an empty AccountNumber and the debtor ID on every
        ' MonthlyDetailTable row.
        strSQL = "UPDATE MonthlyDetailTable SET"
        strSQL = strSQL & " AccountNumber = ''"
        strSQL = strSQL & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & ", IDNumber = '" & strIDToUse & "';"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' The repeated update is keyed on IDNumber and OnlineID and goes through WriteDataW. Like
        ' the statement loop, it stops when m_lngReturn is 1 or after 51 passes.
        Do
            shoCount = shoCount + 1
            strSQL = "UPDATE MonthlyDetailTable"
            strSQL = strSQL & " SET IDNumber = '" & strIDToUse & "'"
            strSQL = strSQL & " WHERE IDNumber = '" & strIDToUse & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        Loop Until shoCount > 50 Or m_lngReturn = 1
        ' The report path comes from lblPathName's text and, unlike the statement, is not checked
        ' for emptiness here.
        reportDocument1.FileName = lblPathName.Text
        reportDocument1.PrintToPrinter(1, True, 0, 0)
        ' Cleanup blanks the three stamped columns on every row and empties DebtorIndex again,
        ' before Panel2, Timer4, the printer default and the buttons are restored.
        strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
        strSQL = strSQL & ", OnlineID = '';"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        'remove all records from LF file
        strSQL = "DELETE DebtorIndex.* FROM DebtorIndex;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        Panel2.Visible = False
        Timer4.Enabled = False
        objWSHNetwork.SetDefaultPrinter(m_strOldPrinter)
        EnableButtons()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Requires a nonzero p_shoAccChangeStatus entry for the current database. rdoJudgment.Enabled
    ''' serves as the lock state, so each click flips all three options and sub-status lists
    ''' together. Unlocking shows only the sub-status list that matches the checked option, and
    ''' leaves visibility alone if none is checked. Locking only disables the controls and keeps the
    ''' current visibility.
    ''' </summary>
    Private Sub CmdLockUnlock_Click(sender As Object, e As EventArgs) Handles CmdLockUnlock.Click
        If p_shoAccChangeStatus(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to change the account status!", MsgBoxStyle.Information)
            Exit Sub
        End If
        If rdoJudgment.Enabled = False Then

            rdoSolicitation.Enabled = True
            rdoJudgment.Enabled = True
            RdoCollection.Enabled = True
            cboSubStatusS.Enabled = True
            cboSubStatusJ.Enabled = True
            cboSubStatusC.Enabled = True
            If rdoJudgment.Checked = True Then
                cboSubStatusS.Visible = False
                cboSubStatusC.Visible = False
                cboSubStatusJ.Visible = True
            End If
            If RdoCollection.Checked = True Then
                cboSubStatusS.Visible = False
                cboSubStatusJ.Visible = False
                cboSubStatusC.Visible = True
            End If
            If rdoSolicitation.Checked = True Then
                cboSubStatusC.Visible = False
                cboSubStatusJ.Visible = False
                cboSubStatusS.Visible = True
            End If
        Else
            rdoJudgment.Enabled = False
            RdoCollection.Enabled = False
            rdoSolicitation.Enabled = False
            cboSubStatusS.Enabled = False
            cboSubStatusJ.Enabled = False
            cboSubStatusC.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' cboActiveCreditor1.Enabled serves as the lock state, and the click flips the two creditor
    ''' lists and the add and remove buttons together. Unlike the status lock, there is no
    ''' permission check.
    ''' </summary>
    Private Sub CmdLockUnlockCreditor1_Click(sender As Object, e As EventArgs) Handles cmdLockUnlockCreditor1.Click
        If cboActiveCreditor1.Enabled = False Then 'If they click it and it is locked................
            cboActiveCreditor1.Enabled = True
            cboInActiveCreditor1.Enabled = True
            cmdAddNewCreditor1.Enabled = True
            cmdRemoveCreditor1.Enabled = True
        Else 'if they click it and it is unlocked................
            cboActiveCreditor1.Enabled = False
            cboInActiveCreditor1.Enabled = False
            cmdAddNewCreditor1.Enabled = False
            cmdRemoveCreditor1.Enabled = False
        End If
    End Sub

End Class
