Imports System.Threading

Partial Public Class FrmAccount
    Inherits Form

    Private Sub PrintMonthlyORPayAsYouGO()

        '‘ Dimension variables
        Dim strSQL As String
        Dim shoCtr As Short
        Dim objWshNetwork As Object

        '‘ Set the Cursor
        Cursor.Current = Cursors.WaitCursor
        DisableButtons()

        ' Cancelling here leaves before anything is saved or changed.
        If (MsgBox("Make sure to turn on your printer and insert the proper paper based on the document that you are going to print.     THIS RECORD WILL BE SAVED PRIOR TO PRINT!", MsgBoxStyle.OkCancel, "Ready to Save and Print?") = MsgBoxResult.Cancel) Then
            EnableButtons()

            '‘ Set Cursor To Normal
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' With no statement template, the sub exits before the record is saved.
        If (m_strTempStatementPath = "") Then
            '‘ Disable The Timer
            Timer4.Enabled = False

            '‘ Let the user know about the error
            MsgBox("You do not have a statement letter set up for the Monthly Statement - Go to Preferences")

            EnableButtons()

            '‘ Set Cursor To Normal
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        '‘ Bring The Progress Bar To The Front
        Panel2.BringToFront()
        Panel2.Visible = True

        '‘ Setup The 'Saving Record Window'
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0

        '‘ Enable The Timer
        Timer4.Enabled = True

        '‘ Re-Popupate Company Information In Case The Information Was Changed
        If (m_shoRePopDone = 0) Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If

        ' The record is saved before the statement tables are loaded, so the report reads current
        ' data.
        SaveAll()
        '‘ Create the Object Necessary to Find the Printer
        objWshNetwork = CreateObject("WScript.Network")

        '‘ Run the Printer Dialog to select printer and get the current printer
        If (PrintDialog1.ShowDialog() <> DialogResult.OK) Then
            Panel2.Visible = False

            '‘ Disable The Timer
            Timer4.Enabled = False

            EnableButtons()

            '‘ Set Cursor To Normal
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        '‘ Set the Printer to Print the Document
        objWshNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        '‘ Delete The Current Record Out Of Payment2
        strSQL = "DELETE Payment2.* FROM Payment2;"

        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        ' GetFileLineNumber needs debug symbols and returns 0 without them.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


        '‘ Execute Action Query
        m_strSQL = strSQL
        WriteDataW()

        strSQL = "UPDATE MonthlyStatementsTable SET CreditorID = '',"
        strSQL = strSQL & " AccountNumber = '', OnlineID = '';"

        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


        '‘ Execute Action Query
        m_strSQL = strSQL
        WriteDataW()

        ' Header lookups run after the blanking and before the table is filled for this creditor.
        GetHeaderName()
        GetLetterHeader()

        ' With no WHERE clause, this sets every row to this creditor, account and online ID.
        strSQL = "UPDATE MonthlyStatementsTable SET"
        strSQL = strSQL & " CreditorID = '" & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
        strSQL = strSQL & ", AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
        strSQL = strSQL & ", OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


        '‘ Execute Action Query
        m_strSQL = strSQL
        WriteDataW()
        '‘ Make Sure That All Payments And Fees Recorded
        Do

            shoCtr = shoCtr + 1

            strSQL = "UPDATE MonthlyStatementsTable"
            strSQL = strSQL & " SET CreditorID = '" & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
            strSQL = strSQL & " WHERE CreditorID = '" & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            '‘ Reconnect If Necessary
            If (m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken) Then
                GetConnectionW()
            End If

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


            '‘ Execute Action Query
            m_strSQL = strSQL
            WriteDataW()
        Loop Until (shoCtr > 50 Or m_lngReturn = 1)

        ' These values are set before Populate4Query or Populate4Query1 runs.
        m_strCreditorID = txtJudgmentCreditor1ID.Text
        m_strAccountNumber = lblAccountNumber.Text

        '‘ Check To See If The Pay As You Go Template Is Chosen
        If (m_strTempStatementPath = m_strPayAsYouGoPath) Then
            '‘ Populate the Query
            Populate4Query1()
        End If

        '‘ Check To See If The Monthly Statement Is Chosen
        If (m_strTempStatementPath = m_strMonthlyStatementPath) Then
            '‘ Populate the Query
            Populate4Query()
        End If


        '‘ This is so that the user can see the message
        Thread.Sleep(p_shoTimer)

        '‘ Open The Report As Determined Above
        reportDocument1.FileName = m_strTempStatementPath


        ' Counts accounts with a nonzero OweTotal for this online ID. Only a nonempty result
        ' prints.
        strSQL = "SELECT Judgment.AccountNumber FROM"
        strSQL = strSQL & " MonthlyStatementsTable"
        strSQL = strSQL & " INNER JOIN ((Judgment INNER JOIN Creditors ON Judgment.CreditorID = Creditors.IDNUMBER)"
        strSQL = strSQL & " INNER JOIN Payment1 ON Judgment.AccountNumber = Payment1.AccountNumber) ON MonthlyStatementsTable.CreditorID = Creditors.IDNUMBER"
        strSQL = strSQL & " WHERE(((Payment1.OweTotal) <> 0))"
        strSQL = strSQL & " AND judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        '‘ Open the Recordset
        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "W"
        ReadDataW()

        '‘ Make Sure There Is Data To Be Shown
        If m_recSelectW.Rows.Count = 0 Then
            MsgBox("You do not owe this creditor any money or they do not owe you any!", MsgBoxStyle.Information)
        Else
            ' Prints one collated copy; start and end page 0 mean all pages.
            reportDocument1.PrintToPrinter(1, True, 0, 0)
        End If

        '‘ Delete The Current Record Out Of Payment2
        strSQL = "DELETE Payment2.* FROM Payment2;"

        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


        '‘ Execute Action Query
        m_strSQL = strSQL
        WriteDataW()

        strSQL = "UPDATE MonthlyStatementsTable SET CreditorID = '',"
        strSQL = strSQL & " AccountNumber = '', OnlineID = '';"

        '‘ Reconnect If Necessary
        If (m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()


        '‘ Execute Action Query
        m_strSQL = strSQL
        WriteDataW()

        ' The quotes are part of the value handed to GetLetterHeader.
        m_strHeaderName = "'rpsresetmain'"
        GetLetterHeader()

        Panel2.Visible = False

        '‘ Disable The Timer
        Timer4.Enabled = False

        EnableButtons()

        '‘ Set Cursor To Normal
        Cursor.Current = Cursors.Default

        '‘ Restore the Previous Default Printer
        objWshNetwork.SetDefaultPrinter(m_strOldPrinter)

    End Sub
    Private Sub RecordPayment()

        '‘ Dimension Variables
        Dim lngCtr As Long
        Dim decPayments As Decimal
        Dim decPayment As Decimal
        Dim strBreakPoint(6) As String
        Dim strDate(6) As String
        Dim strPayment(6) As String
        Dim strRebate(6) As String
        Dim strRecoveryFees(6) As String
        Dim strCreditorFees(6) As String
        Dim strCourtCosts(6) As String
        Dim strAPR(6) As String
        Dim shoChangeRate(6) As Short
        Dim strDebtorWeeklyPayment(6) As String
        Dim strAccountType(6) As String
        Dim strPaidBy(6) As String
        Dim strSQL As String
        Dim shoCtr As Short
        Dim strWhereTable As String

        '‘ Is there is no input then get out
        If txtPayment1.Text = "$0.00" And chkChangeRate1.Checked = False Then
            Exit Sub
        End If

        strBreakPoint(1) = txtRecordID1.Text
        strBreakPoint(2) = txtRecordID2.Text
        strBreakPoint(3) = txtRecordID3.Text
        strBreakPoint(4) = txtRecordID4.Text
        strBreakPoint(5) = txtRecordID5.Text

        strBreakPoint(6) = ""

        ' Blank row IDs are filled before the shift, so whichever row lands in slot 6 carries a
        ' RecordID for the Payment2 insert and the DranoRenRI rows.
        For lngCtr = 1 To 5
            '‘ Get A New ID Number
            If strBreakPoint(lngCtr) = "" Then
                NewIDNumber()
                strBreakPoint(lngCtr) = m_strNewIDNumber
            End If
        Next lngCtr

        '‘ Build Arrays
        strDate(1) = txtDate1.Text
        strDate(2) = txtDate2.Text
        strDate(3) = txtDate3.Text
        strDate(4) = txtDate4.Text
        strDate(5) = txtDate5.Text
        strDate(6) = ""

        strPayment(1) = txtPayment1.Text
        strPayment(2) = txtPayment2.Text
        strPayment(3) = txtPayment3.Text
        strPayment(4) = txtPayment4.Text
        strPayment(5) = txtPayment5.Text
        strPayment(6) = ""

        strRebate(1) = txtRebate1.Text
        strRebate(2) = txtRebate2.Text
        strRebate(3) = txtRebate3.Text
        strRebate(4) = txtRebate4.Text
        strRebate(5) = txtRebate5.Text
        strRebate(6) = ""

        strRecoveryFees(1) = txtRecoveryFees1.Text
        strRecoveryFees(2) = txtRecoveryFees2.Text
        strRecoveryFees(3) = txtRecoveryFees3.Text
        strRecoveryFees(4) = txtRecoveryFees4.Text
        strRecoveryFees(5) = txtRecoveryFees5.Text
        strRecoveryFees(6) = ""

        strCreditorFees(1) = txtCreditorFees1.Text
        strCreditorFees(2) = txtCreditorFees2.Text
        strCreditorFees(3) = txtCreditorFees3.Text
        strCreditorFees(4) = txtCreditorFees4.Text
        strCreditorFees(5) = txtCreditorFees5.Text
        strCreditorFees(6) = ""

        strCourtCosts(1) = txtCourtCosts1.Text
        strCourtCosts(2) = txtCourtCosts2.Text
        strCourtCosts(3) = txtCourtCosts3.Text
        strCourtCosts(4) = txtCourtCosts4.Text
        strCourtCosts(5) = txtCourtCosts5.Text
        strCourtCosts(6) = ""

        '‘ Start the ‘visible’ elements of the Arrays and also the VARiables at 0 
        '‘ So that when the compute function is run that is depends on the ‘intiation’ 
        '‘ of the Variables the compute will not fail
        m_decPrincipalOwed(6) = 0
        m_decInterestOwed(6) = 0
        m_decCourtOwed(6) = 0
        m_decAppInterest(6) = 0

        '‘ Build the Arrays
        strAPR(1) = txtAPR1.Text
        strAPR(2) = txtAPR2.Text
        strAPR(3) = txtAPR3.Text
        strAPR(4) = txtAPR4.Text
        strAPR(5) = txtAPR5.Text
        strAPR(6) = ""

        '‘ Dynamically load the ‘hidden’ fields
        '‘ When someone types data into an APR textbox
        '‘ The SHO value of 1 is stuck in an dynamically build adjacent array
        '‘ So that the last record in the table can be handed separate from the other records
        For lngCtr = 1 To 6
            shoChangeRate(lngCtr) = 0
        Next lngCtr

        '‘ This is for the current record
        If (chkChangeRate1.Checked) Then
            shoChangeRate(1) = 1
        End If

        '‘ This is for the top record
        If (chkChangeRate2.Checked) Then
            shoChangeRate(2) = 1
        End If
        If (chkChangeRate3.Checked) Then
            shoChangeRate(3) = 1
        End If
        If (chkChangeRate4.Checked) Then
            shoChangeRate(4) = 1
        End If
        If (chkChangeRate5.Checked) Then
            shoChangeRate(5) = 1
        End If

        '‘ The ChangeRate textboxes must not be seen by the user so the only field
        '‘ that will be handled via the front end will be the APR fields.
        strDebtorWeeklyPayment(1) = cboDebtorPay1.Text
        strDebtorWeeklyPayment(2) = cboDebtorPay2.Text
        strDebtorWeeklyPayment(3) = cboDebtorPay3.Text
        strDebtorWeeklyPayment(4) = cboDebtorPay4.Text
        strDebtorWeeklyPayment(5) = cboDebtorPay5.Text
        strDebtorWeeklyPayment(6) = ""

        strPaidBy(1) = txtPaidBy1.Text
        strPaidBy(2) = txtPaidBy2.Text
        strPaidBy(3) = txtPaidBy3.Text
        strPaidBy(4) = txtPaidBy4.Text
        strPaidBy(5) = txtPaidBy5.Text
        strPaidBy(6) = ""

        strAccountType(1) = txtAccountType1.Text
        strAccountType(2) = txtAccountType2.Text
        strAccountType(3) = txtAccountType3.Text
        strAccountType(4) = txtAccountType4.Text
        strAccountType(5) = txtAccountType5.Text
        strAccountType(6) = ""

        '‘ Now move all the items DOWN the stack
        For lngCtr = 6 To 2 Step -1
            strBreakPoint(lngCtr) = strBreakPoint(lngCtr - 1)
            strDate(lngCtr) = strDate(lngCtr - 1)
            strPayment(lngCtr) = strPayment(lngCtr - 1)
            strRebate(lngCtr) = strRebate(lngCtr - 1)
            strRecoveryFees(lngCtr) = strRecoveryFees(lngCtr - 1)
            strCreditorFees(lngCtr) = strCreditorFees(lngCtr - 1)
            strCourtCosts(lngCtr) = strCourtCosts(lngCtr - 1)
            m_decPrincipalOwed(lngCtr) = m_decPrincipalOwed(lngCtr - 1)
            m_decCourtOwed(lngCtr) = m_decCourtOwed(lngCtr - 1)
            m_decInterestOwed(lngCtr) = m_decInterestOwed(lngCtr - 1)
            strAPR(lngCtr) = strAPR(lngCtr - 1)
            shoChangeRate(lngCtr) = shoChangeRate(lngCtr - 1)
            strDebtorWeeklyPayment(lngCtr) = strDebtorWeeklyPayment(lngCtr - 1)
            strPaidBy(lngCtr) = strPaidBy(lngCtr - 1)
            strAccountType(lngCtr) = strAccountType(lngCtr - 1)
            m_decAppInterest(lngCtr) = m_decAppInterest(lngCtr - 1)
        Next lngCtr

        '‘ Insert a blank record at the top of the stack
        txtRecordID1.Text = ""
        txtRecordID2.Text = strBreakPoint(2)
        txtRecordID3.Text = strBreakPoint(3)
        txtRecordID4.Text = strBreakPoint(4)
        txtRecordID5.Text = strBreakPoint(5)

        txtDate1.Text = ""
        txtDate2.Text = strDate(2)
        txtDate3.Text = strDate(3)
        txtDate4.Text = strDate(4)
        txtDate5.Text = strDate(5)

        txtPayment1.Text = ""
        txtPayment2.Text = strPayment(2)
        txtPayment3.Text = strPayment(3)
        txtPayment4.Text = strPayment(4)
        txtPayment5.Text = strPayment(5)

        txtRebate1.Text = ""
        txtRebate2.Text = strRebate(2)
        txtRebate3.Text = strRebate(3)
        txtRebate4.Text = strRebate(4)
        txtRebate5.Text = strRebate(5)

        txtRecoveryFees1.Text = ""
        txtRecoveryFees2.Text = strRecoveryFees(2)
        txtRecoveryFees3.Text = strRecoveryFees(3)
        txtRecoveryFees4.Text = strRecoveryFees(4)
        txtRecoveryFees5.Text = strRecoveryFees(5)

        txtCreditorFees1.Text = ""
        txtCreditorFees2.Text = strCreditorFees(2)
        txtCreditorFees3.Text = strCreditorFees(3)
        txtCreditorFees4.Text = strCreditorFees(4)
        txtCreditorFees5.Text = strCreditorFees(5)

        txtCourtCosts1.Text = ""
        txtCourtCosts2.Text = strCourtCosts(2)
        txtCourtCosts3.Text = strCourtCosts(3)
        txtCourtCosts4.Text = strCourtCosts(4)
        txtCourtCosts5.Text = strCourtCosts(5)

        ' Row 1 keeps its APR while every other field is cleared, so the next entry starts from
        ' the last rate.
        txtAPR1.Text = strAPR(1)
        txtAPR2.Text = strAPR(2)
        txtAPR3.Text = strAPR(3)
        txtAPR4.Text = strAPR(4)
        txtAPR5.Text = strAPR(5)

        '‘ These fields are actually detected by the click of APR fields.
        m_shoOnShow = 1
        ' m_shoOnShow is raised while the checkboxes are set from code and lowered afterward. Keep
        ' every programmatic Checked change inside this pair.
        chkChangeRate1.Checked = False
        chkChangeRate2.Checked = False
        If shoChangeRate(2) = 1 Then
            chkChangeRate2.Checked = True
        End If
        chkChangeRate3.Checked = False
        If shoChangeRate(3) = 1 Then
            chkChangeRate3.Checked = True
        End If
        chkChangeRate4.Checked = False
        If shoChangeRate(4) = 1 Then
            chkChangeRate4.Checked = True
        End If
        chkChangeRate5.Checked = False
        If shoChangeRate(5) = 1 Then
            chkChangeRate5.Checked = True
        End If
        m_shoOnShow = 0

        cboDebtorPay1.Text = ""
        cboDebtorPay2.Text = strDebtorWeeklyPayment(2)
        cboDebtorPay3.Text = strDebtorWeeklyPayment(3)
        cboDebtorPay4.Text = strDebtorWeeklyPayment(4)
        cboDebtorPay5.Text = strDebtorWeeklyPayment(5)

        txtPaidBy1.Text = ""
        txtPaidBy2.Text = strPaidBy(2)
        txtPaidBy3.Text = strPaidBy(3)
        txtPaidBy4.Text = strPaidBy(4)
        txtPaidBy5.Text = strPaidBy(5)

        ' The new top row is typed "J" unless the Collection option is selected, in which case it
        ' is "C".
        txtAccountType1.Text = "J"
        If RdoCollection.Checked = True Then
            txtAccountType1.Text = "C"
        End If
        txtAccountType2.Text = strAccountType(2)
        txtAccountType3.Text = strAccountType(3)
        txtAccountType4.Text = strAccountType(4)
        txtAccountType5.Text = strAccountType(5)

        '‘ Handle the Last Record which falls off the Screen.
        If txtPayment5.Text = "$0.00" And chkChangeRate5.Checked = False Then
            txtRecordID5.Text = strBreakPoint(6)
            txtDate5.Text = strDate(6)
            txtPayment5.Text = strPayment(6)
            txtRebate5.Text = strRebate(6)
            txtRecoveryFees5.Text = strRecoveryFees(6)
            txtCreditorFees5.Text = strCreditorFees(6)
            txtCourtCosts5.Text = strCourtCosts(6)
            m_decPrincipalOwed(5) = m_decPrincipalOwed(6)
            m_decCourtOwed(5) = m_decCourtOwed(6)
            m_decInterestOwed(5) = m_decInterestOwed(6)
            txtAPR5.Text = strAPR(6)

            '‘ Gotta fool the sub
            m_shoOnShow = 1
            chkChangeRate5.Checked = False
            If shoChangeRate(6) = 1 Then
                chkChangeRate5.Checked = True
            End If
            m_shoOnShow = 0
            cboDebtorPay5.Text = strDebtorWeeklyPayment(6)
            txtPaidBy5.Text = strPaidBy(6)
            txtAccountType5.Text = strAccountType(6)
            m_decAppInterest(5) = m_decAppInterest(6)
            UpdatePayments()
        End If

        '‘ Check For Debtor Payment
        '‘ Checks If The Payment Is The Same Then Automatically Recorded
        '‘ Updates The Current Payments If The Debtor Payment Changed.
        If strPayment(6) = "$0.00" And shoChangeRate(6) = 0 Then
            UpdatePayments()
        Else
            '‘ Compute the Savings
            decPayments = txtSavedPayments.Text
            decPayment = strPayment(6)
            decPayments = decPayments + decPayment
            txtSavedPayments.Text = decPayments

            decPayments = txtSavedRecoveryFees.Text
            decPayment = strRecoveryFees(6)
            decPayments = decPayments + decPayment
            txtSavedRecoveryFees.Text = decPayments

            decPayments = txtSavedCreditorFees.Text
            decPayment = strCreditorFees(6)
            decPayments = decPayments + decPayment
            txtSavedCreditorFees.Text = decPayments

            decPayments = txtSavedCourtCosts.Text
            decPayment = strCourtCosts(6)
            decPayments = decPayments + decPayment
            txtSavedCourtCosts.Text = decPayments

            ' Interest comes from m_decAppInterest(6), not from a text box, because no interest
            ' column is shown per row.
            decPayments = txtSavedInterest.Text
            decPayment = m_decAppInterest(6)
            decPayments = decPayments + decPayment
            txtSavedInterest.Text = decPayments

            decPayments = txtSavedRebates.Text
            decPayment = strRebate(6)
            decPayments = decPayments + decPayment
            txtSavedRebates.Text = decPayments


            strSQL = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
            strSQL = strSQL & " Payment, Rebate, Recovery_Fees, OJC_Fees, Court_Costs,"
            strSQL = strSQL & " APR, ChangeRate, IDNumber, AccountType, AppInterest, StateName,"
            strSQL = strSQL & " Tagged, RecordStamp, RecordID, OnlineID)"
            ' Apostrophes are doubled so values stay inside their SQL string literals.
            strSQL = strSQL & " VALUES ('" & Replace(m_strAccountNumber, "'", "''") & "', '"
            strSQL = strSQL & Replace(strDate(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strPayment(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strRebate(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strRecoveryFees(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strCreditorFees(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strCourtCosts(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strAPR(6), "'", "''") & "',"
            ' ChangeRate is written as a bare True/False literal; every other value is quoted
            ' text. Tagged is always '1' on insert.
            If shoChangeRate(6) = 0 Then
                strSQL = strSQL & " False, '"
            End If
            If shoChangeRate(6) = 1 Then
                strSQL = strSQL & " True, '"
            End If
            strSQL = strSQL & Replace(strPaidBy(6), "'", "''") & "', '"
            strSQL = strSQL & Replace(strAccountType(6), "'", "''") & "', '"
            ' m_decAppInterest(6) is turned into text under the current culture.
            strSQL = strSQL & m_decAppInterest(6) & "', '"
            strSQL = strSQL & Replace(cboStateName.Text, "'", "''") & "', '1'"
            ' The RecordStamp is UTC time formatted as text under the current culture.
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & Replace(strBreakPoint(6), "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"

            '‘ Write The Data That Was Entered On The Screen To The Payment Table
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strSQL = strSQL
            WriteData()


            '‘ Find Out What Table To Look In
            strWhereTable = "Payment2"

            '‘ Deleting Synccing Table Records Automatically
            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL & " WHERE RecordID = '" & Replace(strBreakPoint(6), "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " AND WhichTable = '" & strWhereTable & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strSQL = strSQL
            WriteData()


            ' Adds one sync row per online user, numbered 1 to p_shoOnlineUsers. With zero users
            ' the loop body never runs.
            For shoCtr = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(strBreakPoint(6), "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoCtr), "'", "''") & "'"
                strSQL = strSQL & ", '" & strWhereTable & "'"
                strSQL = strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                m_strSQL = strSQL
                WriteData()
            Next shoCtr

            UpdatePayments()
        End If

    End Sub
End Class
